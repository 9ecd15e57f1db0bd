''' <summary>
''' Program-wide state the forms and tests share, starting with the database connection.
''' </summary>
Module Module1
    Public DB As New ADODB.Connection
    Public fd As String
    Public ff As String
    Public lc As String
    Public sr As String
    Public lx As Integer
    Public ly As Integer
End Module
