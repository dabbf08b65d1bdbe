''' <summary>
''' Builds, on every read, an OLE DB connection string with a database password for the
''' DBbakup.accdb file in the application's startup folder.
''' </summary>
Module DBconnection
    Public ReadOnly Property ConnectionString As String
        Get
            Dim dbPath As String = System.IO.Path.Combine(Application.StartupPath, "DBbakup.accdb")


            Dim connString As String =
            $"Provider=Microsoft.ACE.OLEDB.16.0;Data Source={dbPath};Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Return connString
        End Get
    End Property
End Module
