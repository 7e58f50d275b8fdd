''' <summary>
''' Reads the company database's provider name and connection string from the MyConnStr
''' configuration entry and exposes them, and runs any query text through ADO.NET's provider-factory
''' model, returning the rows as a new DataTable.
''' </summary>
Module DataModule

    ' The company database: provider and connection string of the MyConnStr entry in App.config.
    Private ReadOnly MyConnStr As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("ICVIEWTRAN_H2O.My.MySettings.MyConnStr")
    Public ReadOnly dsnCompType As String = MyConnStr.ProviderName
    Public ReadOnly dsnCompStr As String = MyConnStr.ConnectionString

    Public Function getdata(ByVal dsnType As String, ByVal dsnStr As String, ByVal sqlStr As String) As DataTable
        ' The provider is chosen by dsnType as an invariant name, such as dsnCompType; an
        ' unregistered name makes GetFactory throw.
        Dim factory As DbProviderFactory = DbProviderFactories.GetFactory(dsnType)
        Using conn As DbConnection = factory.CreateConnection()
            conn.ConnectionString = dsnStr
            Dim adapter As DbDataAdapter = factory.CreateDataAdapter()
            adapter.SelectCommand = conn.CreateCommand()
            adapter.SelectCommand.CommandText = sqlStr
            getdata = New DataTable
            ' Fill opens the closed connection itself and closes it again, and Using disposes it
            ' even if the query fails.
            adapter.Fill(getdata)
        End Using
    End Function
End Module
