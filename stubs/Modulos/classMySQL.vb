' Stand-in for the maker's shared library Modulos: the database access of classMySQL, over
' MySqlConnector. It connects with the settings file mysql.ini in the program folder, lines of
' key=value: host, port, user, password, database.

Imports System.IO
Imports MySqlConnector

Namespace Modulos

    Public Class classMySQL

        Public Shared ReadOnly Property dbConnection As New ADODB.Connection

        ''' <summary>The host named in the settings file, shown in the main window's status bar.</summary>
        Public Shared mySqlHostName As String = ""

        Public Shared ReadOnly Property ArquivoConfiguracao As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mysql.ini")
            End Get
        End Property

        ''' <summary>The settings file's key=value lines.</summary>
        Public Shared Function LerConfiguracao() As Dictionary(Of String, String)
            Dim valores As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            If File.Exists(ArquivoConfiguracao) Then
                For Each linha In File.ReadAllLines(ArquivoConfiguracao)
                    Dim i = linha.IndexOf("="c)
                    If i > 0 Then valores(linha.Substring(0, i).Trim()) = linha.Substring(i + 1).Trim()
                Next
            End If
            Return valores
        End Function

        Public Shared Function MontarStringConexao(valores As Dictionary(Of String, String)) As String
            Dim b As New MySqlConnectionStringBuilder With {.Server = "localhost", .Port = 3306, .UserID = "root", .CharacterSet = "utf8mb4", .AllowUserVariables = True, .ConvertZeroDateTime = True}
            For Each par In valores
                Select Case par.Key.ToLowerInvariant()
                    Case "host" : b.Server = par.Value
                    Case "port" : b.Port = CUInt(par.Value)
                    Case "user" : b.UserID = par.Value
                    Case "password" : b.Password = par.Value
                    Case "database" : b.Database = par.Value
                End Select
            Next
            Return b.ConnectionString
        End Function

        ''' <summary>Opens the connection that the settings file names, once.</summary>
        Public Shared Function Conectar() As Boolean
            If dbConnection.State = ADODB.ObjectStateEnum.adStateOpen Then Return True
            Dim valores = LerConfiguracao()
            mySqlHostName = If(valores.ContainsKey("host"), valores("host"), "localhost")
            Try
                dbConnection.Inner = New MySqlConnection(MontarStringConexao(valores))
                dbConnection.Inner.Open()
                Return True
            Catch ex As Exception
                GuardarErro(ex)
                Return False
            End Try
        End Function

        Public Shared Sub Desconectar()
            If dbConnection.Inner IsNot Nothing Then dbConnection.Inner.Close()
        End Sub

        Private Shared Sub GuardarErro(ex As Exception)
            dbConnection.Errors.Clear()
            dbConnection.Errors.Add(New ADODB.Error With {.Number = If(TypeOf ex Is MySqlException, CType(ex, MySqlException).Number, 0), .Description = ex.Message})
        End Sub

        ''' <summary>The command on the open connection; valores fill @p0, @p1, ... in order.</summary>
        Private Shared Function Comando(strSQL As String, Optional valores As Object() = Nothing) As MySqlCommand
            dbConnection.Errors.Clear()
            If Not Conectar() Then Return Nothing
            Dim cmd As New MySqlCommand(strSQL, dbConnection.Inner)
            If valores IsNot Nothing Then
                For i = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valores(i))
                Next
            End If
            Return cmd
        End Function

        ''' <summary>
        ''' Runs a query into rs. True with rs open on its rows; False with the server's error kept in
        ''' dbConnection.Errors.
        ''' </summary>
        Public Shared Function Consultar(ByVal strSQL As String, ByRef rs As ADODB.Recordset, ByVal bolFecharSeAberto As Boolean, Optional ByVal bolExibirErro As Boolean = True) As Boolean
            Return Consultar(Comando(strSQL), rs)
        End Function

        ''' <summary>Consultar with the values of the parameters @p0, @p1, ... of strSQL.</summary>
        Public Shared Function Consultar(ByVal strSQL As String, ByRef rs As ADODB.Recordset, ByVal valores As Object()) As Boolean
            Return Consultar(Comando(strSQL, valores), rs)
        End Function

        Private Shared Function Consultar(cmd As MySqlCommand, ByRef rs As ADODB.Recordset) As Boolean
            If cmd Is Nothing Then Return False
            Try
                If rs Is Nothing Then rs = New ADODB.Recordset
                rs.Open(cmd)
                Return True
            Catch ex As Exception
                GuardarErro(ex)
                Return False
            End Try
        End Function

        ''' <summary>Runs a statement; intRows gets the rows it touched. False with the error kept in dbConnection.Errors.</summary>
        Public Shared Function Executar(ByVal strSQL As String, Optional ByVal bolCommit As Boolean = True, Optional ByVal bolExibirErro As Boolean = True, Optional ByRef intRows As Integer = 0) As Boolean
            Return Executar(Comando(strSQL), intRows)
        End Function

        ''' <summary>Executar with the values of the parameters @p0, @p1, ... of strSQL.</summary>
        Public Shared Function Executar(ByVal strSQL As String, ByVal valores As Object()) As Boolean
            Return Executar(Comando(strSQL, valores), 0)
        End Function

        Private Shared Function Executar(cmd As MySqlCommand, ByRef intRows As Integer) As Boolean
            If cmd Is Nothing Then Return False
            Try
                intRows = cmd.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                GuardarErro(ex)
                Return False
            End Try
        End Function

    End Class

End Namespace
