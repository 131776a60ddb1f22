''' <summary>
''' Holds the Jet OLE DB provider and data-source strings, the source pointing at PadDb.mdb in the
''' application's base directory.
''' </summary>
Module Variables
    Public DbProvider As String = "Provider=Microsoft.Jet.OLEDB.4.0;"
    Public DbSource As String = "Data Source=" & App_Path() & "\PadDb.mdb; Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

    Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory()
    End Function
End Module
