' Stand-in for System.Data.OleDb.OleDbConnection, which Mono does not implement. It hands on to
' MariaDB through MySqlConnector: the database is the Data Source's file name without folder or
' extension (...\Datos\DIFERENCIAS.mdb gives DIFERENCIAS). Server, port, user and password come
' from the settings PERMISOS_DB_SERVER, PERMISOS_DB_PORT, PERMISOS_DB_USER, PERMISOS_DB_PASSWORD.
Imports MySqlConnector

Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Private _connectionString As String
        Private _dataSource As String
        Private _mySql As MySqlConnection

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = value
                Dim partes As New Common.DbConnectionStringBuilder()
                partes.ConnectionString = value
                _dataSource = If(partes.ContainsKey("Data Source"), CStr(partes("Data Source")), "")
                Dim destino As New MySqlConnectionStringBuilder With {
                    .Server = Ajuste("PERMISOS_DB_SERVER", "localhost"),
                    .Port = CUInt(Ajuste("PERMISOS_DB_PORT", "3306")),
                    .UserID = Ajuste("PERMISOS_DB_USER", "root"),
                    .Password = Ajuste("PERMISOS_DB_PASSWORD", ""),
                    .Database = IO.Path.GetFileNameWithoutExtension(_dataSource.Replace("\"c, "/"c))}
                _mySql = New MySqlConnection(destino.ConnectionString)
            End Set
        End Property

        Public ReadOnly Property DataSource As String
            Get
                Return _dataSource
            End Get
        End Property

        ''' <summary>The MariaDB connection that this one hands on to.</summary>
        Friend ReadOnly Property MySql As MySqlConnection
            Get
                Return _mySql
            End Get
        End Property

        Public Sub Open()
            _mySql.Open()
        End Sub

        Public Sub Close()
            _mySql.Close()
        End Sub

        Friend Shared Function Ajuste(nombre As String, porDefecto As String) As String
            Dim valor As String = Environment.GetEnvironmentVariable(nombre)
            Return If(String.IsNullOrEmpty(valor), porDefecto, valor)
        End Function
    End Class
End Namespace
