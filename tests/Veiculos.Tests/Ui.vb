Imports System.IO
Imports System.Reflection
Imports System.Reflection.Emit
Imports System.Threading
Imports MySqlConnector

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' form code on one UI thread with a message loop, as the program runs, and answers
''' the modal message boxes that the code shows, keeping their text.
''' </summary>
Public Module Ui
    Private uiThread As Thread
    Private dispatcher As Control
    Private ReadOnly pronto As New ManualResetEvent(False)

    ''' <summary>The texts of the message boxes shown since the last Run.</summary>
    Public ReadOnly Mensagens As New List(Of String)
    ''' <summary>The answers given to the next message boxes, in order; OK or Yes once they run out.</summary>
    Public ReadOnly Respostas As New Queue(Of DialogResult)

    ''' <summary>What the user does in a modal window of the program, by the window's name, once it shows.</summary>
    Public ReadOnly AoAbrir As New Dictionary(Of String, Action(Of Form))

    Private WithEvents vigia As System.Windows.Forms.Timer

    Public Sub Run(acao As Action)
        If uiThread Is Nothing Then
            DefinirEntrada()
            uiThread = New Thread(Sub()
                                      dispatcher = New Control()
                                      dispatcher.CreateControl()
                                      Dim h = dispatcher.Handle
                                      vigia = New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                      pronto.Set()
                                      Application.Run()
                                  End Sub)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
            pronto.WaitOne()
        End If
        Mensagens.Clear()
        Dim erro As Exception = Nothing
        dispatcher.Invoke(Sub()
                              Try
                                  acao()
                              Catch ex As Exception
                                  erro = ex
                              End Try
                          End Sub)
        If erro IsNot Nothing Then Throw New Exception(erro.Message, erro)
    End Sub

    ''' <summary>
    ''' The test domain has no entry assembly, which the program (Veiculos.exe) has and reads (its
    ''' version, its folder): an empty one carrying the program's version, in the program's folder,
    ''' is run in it first.
    ''' </summary>
    Private Sub DefinirEntrada()
        Dim pasta = AppDomain.CurrentDomain.BaseDirectory
        Dim ab = AppDomain.CurrentDomain.DefineDynamicAssembly(New AssemblyName("Entrada") With {.Version = GetType(Veiculos.frmLogin).Assembly.GetName().Version}, AssemblyBuilderAccess.Save, pasta)
        Dim tb = ab.DefineDynamicModule("Entrada", "Entrada.exe").DefineType("Programa")
        Dim main = tb.DefineMethod("Main", MethodAttributes.Public Or MethodAttributes.Static)
        main.GetILGenerator().Emit(OpCodes.Ret)
        tb.CreateType()
        ab.SetEntryPoint(main)
        ab.Save("Entrada.exe")
        AppDomain.CurrentDomain.ExecuteAssembly(Path.Combine(pasta, "Entrada.exe"))
    End Sub

    ''' <summary>Answers each open message box and keeps its text.</summary>
    Private Sub vigia_Tick(sender As Object, e As EventArgs) Handles vigia.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Visible AndAlso AoAbrir.ContainsKey(f.Name) Then
                Dim acao = AoAbrir(f.Name)
                AoAbrir.Remove(f.Name)
                f.BeginInvoke(acao, f)
            End If
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Mensagens.Add(CStr(campo.GetValue(f)))
                Dim resposta = If(Respostas.Count > 0, Respostas.Dequeue(), DialogResult.None)
                If resposta = DialogResult.None Then
                    Dim botoes = CType(f.GetType().GetField("msgbox_buttons", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), MessageBoxButtons)
                    resposta = If(botoes = MessageBoxButtons.YesNo OrElse botoes = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
                End If
                f.DialogResult = resposta
            End If
        Next
    End Sub

    ''' <summary>Shows a form of the program over an owner window, as the main window's menu items do.</summary>
    Public Function Abrir(Of T As {Form, New})() As T
        Dim dono As New Form
        dono.Show()
        Dim f As New T
        f.Show(dono)
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>A control (or any member) of a form, by its name in the form's class, or found among its controls.</summary>
    Public Function Campo(f As Object, nome As String) As Object
        Dim p = f.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If p IsNot Nothing Then Return p.GetValue(f)
        Return CType(f, Control).Controls.Find(nome, True).First()
    End Function
End Module
