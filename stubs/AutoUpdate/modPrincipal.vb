' Stand-in for the update checker AutoUpdate (it asked an update server): the release lives in a
' folder named by the configuracoes row 'autoupdate.pasta'. version.dat there holds the release's
' version and update.dat its files (name;size;MD5 a line), as MontaUpdateDat writes them. The check
' runs on its own thread and leaves S (newer release), N (up to date) or E (error, strMensagemErro)
' in strAtualizacaoDisponivel for the caller's timer; frmAtualizacaoAutomatica copies the files.

Imports System.IO
Imports System.Security.Cryptography
Imports System.Threading

Namespace AutoUpdate

    Public Enum TipoUpdate
        STANDARD
    End Enum

    Public Module modPrincipal

        Public strAssemblyName As String = ""
        Public strNomeSistema As String = ""
        Public intIdEmpresa As Integer
        Public intIdUsuario As Integer

        ''' <summary>"" while the check runs; then S, N or E.</summary>
        Public strAtualizacaoDisponivel As String = ""
        Public bolVerificacaoInicial As Boolean
        Public strMensagemErro As String = ""
        Public threadAutoUpdate As Thread

        ''' <summary>The release folder that the last check read.</summary>
        Public strPastaAtualizacao As String = ""

        ''' <summary>
        ''' Reads the folder setting here and compares the versions on a background thread, so the
        ''' caller never waits on a slow share.
        ''' </summary>
        Public Sub IniciaVerificacao(ByVal strVerificar As String, ByVal tipo As TipoUpdate)
            strAtualizacaoDisponivel = ""
            strMensagemErro = ""
            strPastaAtualizacao = Modulos.classPrincipal.GetConfig("autoupdate.pasta", Nothing, "", "")
            Dim pasta = strPastaAtualizacao
            threadAutoUpdate = New Thread(Sub() strAtualizacaoDisponivel = Verificar(pasta)) With {.IsBackground = True}
            threadAutoUpdate.Start()
        End Sub

        Private Function Verificar(ByVal pasta As String) As String
            Try
                If pasta = "" Then
                    strMensagemErro = "A pasta de atualização (configuração autoupdate.pasta) não está definida."
                    Return "E"
                End If
                Dim versaoNova As New Version(File.ReadAllText(Path.Combine(pasta, "version.dat")).Trim())
                Return If(versaoNova > VersaoAtual(), "S", "N")
            Catch ex As Exception
                strMensagemErro = ex.Message
                Return "E"
            End Try
        End Function

        ''' <summary>The version of the assembly strAssemblyName (the program), else of the running one.</summary>
        Public Function VersaoAtual() As Version
            Dim asm = AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(Function(a) a.GetName().Name = strAssemblyName)
            If asm Is Nothing Then asm = Reflection.Assembly.GetEntryAssembly()
            Return asm.GetName().Version
        End Function

        ''' <summary>The program's folder, where the release's files go.</summary>
        Public Function PastaPrograma() As String
            Return AppDomain.CurrentDomain.BaseDirectory
        End Function

        Public Function HashArquivo(ByVal arquivo As String) As String
            Using md5 = System.Security.Cryptography.MD5.Create(), s = File.OpenRead(arquivo)
                Return BitConverter.ToString(md5.ComputeHash(s)).Replace("-", "")
            End Using
        End Function

        ''' <summary>
        ''' Writes the release's two files into strPasta ("" = the program's folder): the first name
        ''' of strArquivos lists every file under the folder (name;size;MD5), the second holds the
        ''' version. The settings files (*.ini) belong to each machine and are left out.
        ''' </summary>
        Public Sub MontaUpdateDat(ByVal strArquivos As String, ByVal strPasta As String)
            Dim nomes = strArquivos.Split(";"c)
            Dim pasta = If(strPasta = "", PastaPrograma(), strPasta)
            Dim linhas As New List(Of String)
            For Each arquivo In Directory.GetFiles(pasta, "*", SearchOption.AllDirectories)
                Dim nome = arquivo.Substring(pasta.Length).TrimStart(Path.DirectorySeparatorChar)
                If nomes.Contains(nome) OrElse nome.EndsWith(".ini", StringComparison.OrdinalIgnoreCase) Then Continue For
                linhas.Add(nome & ";" & New FileInfo(arquivo).Length & ";" & HashArquivo(arquivo))
            Next
            File.WriteAllLines(Path.Combine(pasta, nomes(0)), linhas)
            File.WriteAllText(Path.Combine(pasta, nomes(1)), VersaoAtual().ToString())
        End Sub

    End Module

End Namespace
