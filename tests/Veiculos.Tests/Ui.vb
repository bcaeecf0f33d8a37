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

    ''' <summary>Shows a form of the program, as its menu item does.</summary>
    Public Function Abrir(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function
End Module
