Imports System.IO
Imports MySqlConnector

''' <summary>
''' A fresh database for each test class: the databases of db/schema.sql are made anew and filled
''' from db/seed.sql, and the program's settings file points at them. VEICULOS_DB_PORT names another
''' server port than 3306.
''' </summary>
Public Class Banco
    Implements IDisposable

    Public Shared ReadOnly Property Porta As String
        Get
            Return If(Environment.GetEnvironmentVariable("VEICULOS_DB_PORT"), "3306")
        End Get
    End Property

    Public Sub New()
        File.WriteAllLines(Modulos.classMySQL.ArquivoConfiguracao, {"host=127.0.0.1", "port=" & Porta, "user=veiculos", "password=veiculos", "database=veiculos"})
        Modulos.classMySQL.Desconectar()
        Dim pasta = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "db")
        Using con = Conexao("")
            Using cmd As New MySqlCommand(File.ReadAllText(Path.Combine(pasta, "schema.sql")) & File.ReadAllText(Path.Combine(pasta, "seed.sql")), con)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        ' The tests run as the seeded admin, logged in as frmLogin does it.
        Dim rs As New ADODB.Recordset
        Modulos.classMySQL.Consultar("SELECT * FROM `nss`.`usuario` WHERE `login` = @p0", rs, {"admin"})
        Modulos.classPrincipal.usuario = New Modulos.classUsuario With {.id = rs("id").Value, .nome = rs("nome").Value, .login = rs("login").Value, .senha = rs("senha").Value, .perfil_menus = rs("perfil_menus").Value}
    End Sub

    ''' <summary>Runs SQL on the server, outside the program's connection.</summary>
    Public Shared Sub Executar(sql As String, ParamArray valores() As Object)
        Using con = Conexao()
            Using cmd As New MySqlCommand(sql, con)
                For i = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valores(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The first column of the first row that the query gives; Nothing when none.</summary>
    Public Shared Function Valor(sql As String, ParamArray valores() As Object) As Object
        Using con = Conexao()
            Using cmd As New MySqlCommand(sql, con)
                For i = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valores(i))
                Next
                Dim v = cmd.ExecuteScalar()
                Return If(v Is DBNull.Value, Nothing, v)
            End Using
        End Using
    End Function

    Private Shared Function Conexao(Optional banco As String = "veiculos") As MySqlConnection
        Dim con As New MySqlConnection($"Server=127.0.0.1;Port={Porta};User ID=veiculos;Password=veiculos;AllowUserVariables=true;Database={banco}")
        con.Open()
        Return con
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Modulos.classMySQL.Desconectar()
    End Sub
End Class
