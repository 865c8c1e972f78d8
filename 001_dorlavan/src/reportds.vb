Partial Class reportds
    Partial Class DataTable1DataTable

    End Class

End Class
