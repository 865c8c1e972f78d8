Imports System.Data.SqlClient

''' <summary>
''' The shared connection to the program's database and the helpers that every form uses.
''' </summary>
Public Module GlobalValues
    Public con As New SqlConnection

    ''' <summary>
    ''' Opens con on the server and database that dbsetup saved, with the Windows login.
    ''' </summary>
    Public Sub PP_Create_Connection()
        Try
            con.ConnectionString = "Data Source=" & My.Settings.dbserver & ";Initial Catalog=" & My.Settings.dbname & ";Integrated Security=True"
            con.Open()
        Catch ex As Exception
            MsgBox("Could not connect to the database. " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Function GetDataTable(sql As String, dt As DataTable) As DataTable
        Dim da As New SqlDataAdapter(sql, con)
        da.Fill(dt)
        Return dt
    End Function

    Public Sub PP_FillCombo(combo As ComboBox, sql As String, display As String, value As String)
        Dim dt As New DataTable
        combo.DataSource = GetDataTable(sql, dt)
        combo.DisplayMember = display
        combo.ValueMember = value
    End Sub

    Public Sub PP_DGVAutoResize_Global(grid As DataGridView)
        grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
    End Sub

    ''' <summary>
    ''' "NB": the text must not be blank. Any other type accepts every text.
    ''' </summary>
    Public Function GF_Validate_Values(text As String, type As String) As Boolean
        If type = "NB" Then Return text.Trim() <> ""
        Return True
    End Function

    ''' <summary>
    ''' Offers the column's values of the table as the text box's suggestions.
    ''' </summary>
    Public Sub PP_Textboxsuggest(textbox As TextBox, column As String, table As String)
        Dim dt As New DataTable
        Dim list As New AutoCompleteStringCollection
        For Each row As DataRow In GetDataTable("select distinct " & column & " from " & table, dt).Rows
            list.Add(row(0).ToString())
        Next
        textbox.AutoCompleteCustomSource = list
        textbox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        textbox.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    ''' <summary>
    ''' Empties every text box of the form, inside its containers too.
    ''' </summary>
    Public Sub PP_ClearAllField(parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is TextBox Then c.Text = "" Else PP_ClearAllField(c)
        Next
    End Sub
End Module
