Imports System.Text

' Stand-in for SQL Server (part of stubs/sqlserver): the server's side of an integrated-security
' login. SqlClient wraps NTLM in SPNEGO; the stand-in answers its NEGOTIATE with a CHALLENGE and
' takes the AUTHENTICATE that follows without checking it, as a server that trusts every
' Windows account of this machine.
Public Module Ntlm
    Private Function Der(tag As Byte, content As Byte()) As Byte()
        Dim len = If(content.Length < 128, New Byte() {CByte(content.Length)}, New Byte() {&H82, CByte(content.Length >> 8), CByte(content.Length And 255)})
        Return New Byte() {tag}.Concat(len).Concat(content).ToArray()
    End Function

    Private Function Av(id As Short, value As String) As Byte()
        Dim v = Encoding.Unicode.GetBytes(value)
        Return BitConverter.GetBytes(id).Concat(BitConverter.GetBytes(CShort(v.Length))).Concat(v).ToArray()
    End Function

    ' SPNEGO NegTokenResp (accept-incomplete, NTLM) holding an NTLM CHALLENGE message.
    Public Function Challenge() As Byte()
        Dim target = Encoding.Unicode.GetBytes("WORKGROUP")
        Dim info = Av(2, "WORKGROUP").Concat(Av(1, "STANDIN")).Concat({CByte(0), CByte(0), CByte(0), CByte(0)}).ToArray()
        Dim nonce(7) As Byte
        Dim rng As New Random()
        rng.NextBytes(nonce)
        Dim flags = &H1 Or &H4 Or &H10 Or &H20 Or &H200 Or &H8000 Or &H10000 Or &H80000 Or &H800000 Or &H2000000 Or &H20000000 Or &H40000000 Or &H80000000
        Dim m As New IO.MemoryStream, w As New IO.BinaryWriter(m)
        w.Write(Encoding.ASCII.GetBytes("NTLMSSP" & ChrW(0))) : w.Write(2)
        w.Write(CShort(target.Length)) : w.Write(CShort(target.Length)) : w.Write(56)
        w.Write(CInt(flags)) : w.Write(nonce) : w.Write(0L)
        w.Write(CShort(info.Length)) : w.Write(CShort(info.Length)) : w.Write(56 + target.Length) : w.Write({CByte(10), CByte(0), CByte(0), CByte(0), CByte(0), CByte(0), CByte(0), CByte(15)})
        w.Write(target) : w.Write(info)
        Dim ntlmOid = New Byte() {6, 10, &H2B, 6, 1, 4, 1, &H82, &H37, 2, 2, 10}
        Dim body = Der(&HA0, {10, 1, 1}).Concat(Der(&HA1, ntlmOid)).Concat(Der(&HA2, Der(4, m.ToArray()))).ToArray()
        Return Der(&HA1, Der(&H30, body))
    End Function
End Module
