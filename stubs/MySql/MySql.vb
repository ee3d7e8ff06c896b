' Stand-in for the commercial provider Devart.Data.MySql, which no registry serves: only the members
' the program calls, handing the work on to the package MySqlConnector. The HTTP tunnel and proxy
' settings are kept in the connection string the builder makes and are not otherwise acted on.
Imports System.Data.Common

Namespace Devart.Data.MySql

    ''' <summary>The program sets only the value 7, together with its HTTP tunnel settings.</summary>
    Public Enum MySqlProtocol
        Http = 7
    End Enum

    Public Class MySqlConnectionStringBuilder
        Inherits DbConnectionStringBuilder

        Private Property Value(ByVal key As String) As String
            Get
                Dim found As Object = Nothing
                If TryGetValue(key, found) Then Return CStr(found)
                Return String.Empty
            End Get
            Set(ByVal text As String)
                Item(key) = text
            End Set
        End Property

        Public Property Host As String
            Get
                Return Value("Host")
            End Get
            Set(ByVal text As String)
                Value("Host") = text
            End Set
        End Property

        Public Property Port As Integer
            Get
                Return CInt(Val(Value("Port")))
            End Get
            Set(ByVal number As Integer)
                Value("Port") = CStr(number)
            End Set
        End Property

        Public Property UserId As String
            Get
                Return Value("User Id")
            End Get
            Set(ByVal text As String)
                Value("User Id") = text
            End Set
        End Property

        Public Property Password As String
            Get
                Return Value("Password")
            End Get
            Set(ByVal text As String)
                Value("Password") = text
            End Set
        End Property

        Public Property Database As String
            Get
                Return Value("Database")
            End Get
            Set(ByVal text As String)
                Value("Database") = text
            End Set
        End Property

        Public Property Protocol As MySqlProtocol
            Get
                Return CType(CInt(Val(Value("Protocol"))), MySqlProtocol)
            End Get
            Set(ByVal kind As MySqlProtocol)
                Value("Protocol") = CStr(CInt(kind))
            End Set
        End Property

        Public Property HttpUrl As String
            Get
                Return Value("Http Url")
            End Get
            Set(ByVal text As String)
                Value("Http Url") = text
            End Set
        End Property

        Public Property HttpUser As String
            Get
                Return Value("Http User")
            End Get
            Set(ByVal text As String)
                Value("Http User") = text
            End Set
        End Property

        Public Property HttpPassword As String
            Get
                Return Value("Http Password")
            End Get
            Set(ByVal text As String)
                Value("Http Password") = text
            End Set
        End Property

        Public Property HttpPort As Integer
            Get
                Return CInt(Val(Value("Http Port")))
            End Get
            Set(ByVal number As Integer)
                Value("Http Port") = CStr(number)
            End Set
        End Property

        Public Property ProxyHost As String
            Get
                Return Value("Proxy Host")
            End Get
            Set(ByVal text As String)
                Value("Proxy Host") = text
            End Set
        End Property

        Public Property ProxyPort As Integer
            Get
                Return CInt(Val(Value("Proxy Port")))
            End Get
            Set(ByVal number As Integer)
                Value("Proxy Port") = CStr(number)
            End Set
        End Property

        Public Property ProxyUser As String
            Get
                Return Value("Proxy User")
            End Get
            Set(ByVal text As String)
                Value("Proxy User") = text
            End Set
        End Property

        Public Property ProxyPassword As String
            Get
                Return Value("Proxy Password")
            End Get
            Set(ByVal text As String)
                Value("Proxy Password") = text
            End Set
        End Property
    End Class

    Public Class MySqlConnection
        ''' <summary>Keys of the program's connection strings that MySqlConnector has no counterpart for.</summary>
        Private Shared ReadOnly KeptOnlyKeys As String() = {"Protocol", "Http Url", "Http User", "Http Password", "Http Port", "Proxy Host", "Proxy Port", "Proxy User", "Proxy Password"}

        Private _timeout As Integer?
        Friend Inner As MySqlConnector.MySqlConnection

        Public Property ConnectionString As String = String.Empty

        ''' <summary>MySqlConnector always talks Unicode (utf8mb4); the value is only kept.</summary>
        Public Property Unicode As Boolean

        Public Property ConnectionTimeout As Integer
            Get
                Return If(_timeout, CInt(HandedOnBuilder().ConnectionTimeout))
            End Get
            Set(ByVal seconds As Integer)
                _timeout = seconds
            End Set
        End Property

        Private Function HandedOnBuilder() As MySqlConnector.MySqlConnectionStringBuilder
            Dim given As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            For Each key As String In KeptOnlyKeys
                given.Remove(key)
            Next
            Dim handedOn As New MySqlConnector.MySqlConnectionStringBuilder(given.ConnectionString)
            If _timeout.HasValue Then handedOn.ConnectionTimeout = CUInt(_timeout.Value)
            Return handedOn
        End Function

        Public Sub Open()
            If Inner IsNot Nothing Then Inner.Dispose()
            Inner = New MySqlConnector.MySqlConnection(HandedOnBuilder().ConnectionString)
            Inner.Open()
        End Sub

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
        End Sub

        Public Function BeginOpen(ByVal callback As AsyncCallback, ByVal state As Object) As IAsyncResult
            Dim opening As Task = Task.Factory.StartNew(Sub(s) Open(), state)
            If callback IsNot Nothing Then opening.ContinueWith(Sub(t) callback(t))
            Return opening
        End Function

        Public Sub EndOpen(ByVal result As IAsyncResult)
            CType(result, Task).GetAwaiter().GetResult()
        End Sub

        Public Shared Sub ClearAllPools()
            MySqlConnector.MySqlConnection.ClearAllPools()
        End Sub
    End Class

    Public Class MySqlCommand
        Public Property Connection As MySqlConnection
        Public Property CommandText As String = String.Empty

        Public Function ExecuteReader() As MySqlDataReader
            Dim command As New MySqlConnector.MySqlCommand(CommandText, Connection.Inner)
            Return New MySqlDataReader(command.ExecuteReader())
        End Function
    End Class

    Public Class MySqlDataReader
        Private ReadOnly _inner As MySqlConnector.MySqlDataReader

        Friend Sub New(ByVal inner As MySqlConnector.MySqlDataReader)
            _inner = inner
        End Sub

        Public Function Read() As Boolean
            Return _inner.Read()
        End Function

        Public Sub Close()
            _inner.Close()
        End Sub

        Public Function GetInt32(ByVal i As Integer) As Integer
            Return _inner.GetInt32(i)
        End Function

        Public Function GetString(ByVal i As Integer) As String
            Return _inner.GetString(i)
        End Function

        Public Function GetBoolean(ByVal i As Integer) As Boolean
            Return _inner.GetBoolean(i)
        End Function

        Public Function GetDateTime(ByVal i As Integer) As Date
            Return _inner.GetDateTime(i)
        End Function

        Public Function GetDecimal(ByVal i As Integer) As Decimal
            Return _inner.GetDecimal(i)
        End Function
    End Class

End Namespace
