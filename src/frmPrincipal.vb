' Main window of the program: when it loads it closes the login form, fills the status labels,
' applies the user's menu profile from the database and asks for a company with a modal dialog. It
' then hides admin-only and branch-only items, runs up to three expiry queries that open at most
' one alert window, logs the entry, runs the database update and, outside the debugger, starts an
' update check. The update check reports back through the shared strAtualizacaoDisponivel, which
' TimerCheckUpdate_Tick polls; bolVerificacaoInicial tells that tick whether the check was the
' silent startup one or a manual one. Every menu and toolbar handler opens a new form owned by
' this one, and closing this form closes the whole tree of owned forms.
Imports Apoio.UI
Imports AutoUpdate
Imports GemBox.Spreadsheet
Imports Modulos.classPrincipal
Imports Modulos.classMySQL

Partial Public Class frmPrincipal
   Inherits Form

   Public Sub New()
      InitializeComponent()
   End Sub

   Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Dim strSQL As String = ""
      Dim rst As New ADODB.Recordset
      Dim intFoundSomething As Integer = 0

      ' The timer is switched off first so no tick reads the update status before a fresh check is
      ' started at the end of this handler; under a debugger it stays off for good.
      If TimerCheckUpdate.Enabled Then
         TimerCheckUpdate.Enabled = False
      End If


      Try
         ' The spreadsheet library licence is set inside a Try whose Catch is empty, so a failure
         ' here is ignored and loading carries on.
         Call SpreadsheetInfo.SetLicense(Crypt("ÅÔÆÖ" & ChrW(173) & "ÆÔ¸×" & ChrW(173) & "¶Ò·È" & ChrW(173) & "´ÅÂÂ"))
      Catch ex As Exception
      End Try

      ' Faço logoff no form de login
      frmLogin.Close()

      ' Campo um label com o numero da versao atual
      labelNumeroVersao.Text = Application.ProductVersion

      ' Campo labels com username e hostname
      labelHostname.Text = mySqlHostName
      labelUsername.Text = usuario.nome

      ' Campo o perfil de acesso
      If usuario.perfil_menus > 0 Then
         ' Only a profile id above zero applies database permissions; with zero, every menu item
         ' keeps the state set in the designer.
         Call confMenus()
      End If

      ' Seleciono qual empresa
      frmSelecionarRegional.ShowDialog(Me)

      ' The company dialog above is shown with ShowDialog, so this line and everything after it
      ' run only once that dialog is closed. The form stays disabled until after the alerts and
      ' the entry log below.
      Me.Enabled = False

      ' Exibo tela de aguarde
      Dim f As New frmAguarde
      ' The wait window is owned by this form and is closed before the alert queries, so it never
      ' sits on top of an alert window.
      f.Show(Me)

      'Atualizar mês aberto
      labelMesAbertoValor.Text = Format(DateSerial(Strings.Left(GetConfig("ano_mes", Nothing, "", ""), 4), Strings.Right(GetConfig("ano_mes", Nothing, "", ""), 2), 1), "MM/yyyy")

      'Habilitar ou não o menu de manutenção de banco de dados e rastreio
      If usuario.login = "admin" And usuario.senha = senha_admin Then
         'manutenção de banco
      Else
         ' Any login other than admin with the matching password gets both the maintenance menu
         ' and the operations tracking menu disabled and hidden. The admin branch is empty, so for
         ' admin the designer state stands.
         MenuManutencao.Enabled = False
         MenuManutencao.Visible = False

         MenuRastreamentoDeOperacoes.Enabled = False
         MenuRastreamentoDeOperacoes.Visible = False
      End If

      'Remove os recursos redundantes nas filiais
      If intIdEmpresa <> 204 Then
         ' For any company id other than 204, the separator and both collaborator chart reports
         ' are hidden and disabled.
         ToolStripSeparator21.Visible = False

         relColabBarra.Enabled = False
         relColabBarra.Visible = False
         relColabPizza.Enabled = False
         relColabPizza.Visible = False
      End If

      'Encerro exibicao da tela de aguarde
      f.Close()

      'Alerta de vencimento de habilitação
      'Colaboradores
      intFoundSomething = 0
      ' The three checks below run in a fixed order: collaborators, then cost entries by date,
      ' then cost entries by km. intFoundSomething is set to 1 by the first check that finds rows,
      ' and each later check is skipped when it is set, so at most one frmVencimentoHabilitacao
      ' opens. DATEDIFF counts days from today: a validity date 10 days ahead gives 10 and counts,
      ' exactly 30 still counts, and yesterday gives -1 and is left out.
      strSQL = "SELECT COUNT(*) AS `qtde` "
      strSQL &= "FROM `colaborador` "
      strSQL &= "WHERE DATEDIFF(`data_validade`, CURRENT_DATE()) BETWEEN 0 AND 30 "
      If Consultar(strSQL, rst, True, True) Then
         ' COUNT(*) with no GROUP BY always returns exactly one row, so the field is read without
         ' checking RecordCount first.
         If rst.Fields("qtde").Value > 0 Then
            Dim fVencimento As New frmVencimentoHabilitacao
            fVencimento.Show(Me)
            intFoundSomething = 1
         End If
         ' The recordset is closed only when the query succeeded; the same rst object is reused by
         ' the next query.
         rst.Close()
      End If

      'Terceiros
      If intFoundSomething = 0 Then
         strSQL = "SELECT COUNT(*) AS `qtde` "
         strSQL &= "FROM `custo_outros` "
         ' The same 0-to-30-day window is applied here to the next periodic maintenance date of
         ' each cost entry.
         strSQL &= "WHERE DATEDIFF(`data_proxima_manutencao_periodica`, CURRENT_DATE()) BETWEEN 0 AND 30 "
         If Consultar(strSQL, rst, True, True) Then
            If rst.RecordCount > 0 Then
               If rst.Fields("qtde").Value > 0 Then
                  Dim fVencimento As New frmVencimentoHabilitacao
                  fVencimento.Show(Me)
                  intFoundSomething = 1
               End If
            End If
            rst.Close()
         End If
      End If


      'Alerta de vencimento quando revisão for atingida por KM
      'Veiculos proprios e terceiros
      If intFoundSomething = 0 Then
         ' This query groups by cost entry, so it returns one row per entry that is due by km. For
         ' each entry, the highest arrival km among its non-cancelled vehicle movements, plus 500,
         ' must exceed the planned km. For example, a planned 20000 with a highest arrival of
         ' 19600 gives 20100 and is flagged, while 19400 gives 19900 and is not. With no movements
         ' the maximum becomes 0, so only planned km values below 500 are flagged. Entries with a
         ' null or empty planned km are excluded by the WHERE clause.
         strSQL = "Select count(a.`id`) as qtde "
         strSQL &= "from `custo_outros` a "
         strSQL &= "Left Join movto_veiculo b on a.id_veiculo = b.id_veiculo And isnull(b.data_cancelamento) "
         strSQL &= "where ifnull(a.`km_proxima_manutencao_periodica`,'') <> '' "
         strSQL &= "group by a.`id`, a.`descricao_veiculo`, a.`descricao_tipo_custo`, a.`data_proxima_manutencao_periodica`, a.`km_proxima_manutencao_periodica` "
         strSQL &= "having(max(ifnull(b.`km_chegada`, 0)) + 500) > ifnull(a.`km_proxima_manutencao_periodica`,0) "

         If Consultar(strSQL, rst, True, True) Then
            ' Because the query is grouped, it can return zero rows, so RecordCount is checked
            ' before the field is read. Only the first row is read, and its qtde is at least 1,
            ' because the left join keeps the entry's own id in every group.
            If rst.RecordCount > 0 Then
               If rst.Fields("qtde").Value > 0 Then
                  Dim fVencimento As New frmVencimentoHabilitacao
                  fVencimento.Show(Me)
                  intFoundSomething = 1
               End If
            End If
            rst.Close()
         End If
      End If


      ' Gravo rastreamento de entrada no sistema
      Call GravaRastreamento("Entrou no sistema.")

      ' Mostro o form no estado habilitado
      Me.Enabled = True

      ' The UI support module gets the system name before any of its screens are used.
      Apoio.UI.modLocal.strNomeSistema = nomeSistema

      Call atualizaBancoDeDados(Me)

      ' Auto-update runs only when no debugger is attached; the manual menu item further down has
      ' no such check.
      If Debugger.IsAttached = False Then
         ' These module fields are filled before IniciaVerificacao starts, with the same four
         ' values the manual check uses.
         AutoUpdate.modPrincipal.strAssemblyName = System.Reflection.Assembly.GetEntryAssembly().GetName().Name
         AutoUpdate.modPrincipal.strNomeSistema = nomeSistema
         AutoUpdate.modPrincipal.intIdEmpresa = intIdEmpresa
         AutoUpdate.modPrincipal.intIdUsuario = usuario.id

         ' The status is cleared so each tick does nothing until the check writes S, N or E. The
         ' True flag makes the tick stay silent on N and E, so the user only hears about this
         ' startup check when an update exists.
         strAtualizacaoDisponivel = ""
         TimerCheckUpdate.Enabled = True
         bolVerificacaoInicial = True
         Call IniciaVerificacao("S", TipoUpdate.STANDARD)

      End If


   End Sub

   ''' <summary>
   ''' The system logo is drawn bottom-right with a 10-pixel margin and raised 22 more pixels; in an
   ''' 800x600 client area a 100x50 logo lands at x=690, y=518. The company logo, when set, is drawn
   ''' bottom-left at x=10 with the same vertical offset. The vehicle logo is centred using float
   ''' halves of the client and image sizes.
   ''' </summary>
   Private Sub frmPrincipal_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
      ' Each read of a resource makes a new bitmap, so each logo is read once and let go after.
      Dim logoSistema As Image = My.Resources.drarorix_logo
      Dim logoVeiculos As Image = My.Resources.logo_veiculos
      ' Escrevo o logo do DraroRix
      e.Graphics.DrawImage(logoSistema, Me.ClientSize.Width - logoSistema.Width - 10, Me.ClientSize.Height - logoSistema.Height - 10 - 22, logoSistema.Width, logoSistema.Height)
      If logoEmpresa IsNot Nothing Then
         e.Graphics.DrawImage(logoEmpresa, 10, Me.ClientSize.Height - logoEmpresa.Height - 10 - 22, logoEmpresa.Width, logoEmpresa.Height)
      End If
      ' Escrevo o logo Veículos
      e.Graphics.DrawImage(logoVeiculos, (Me.ClientSize.Width / 2.0F) - (logoVeiculos.Width / 2.0F), (Me.ClientSize.Height / 2.0F) - (logoVeiculos.Height / 2.0F), logoVeiculos.Width, logoVeiculos.Height)
      logoSistema.Dispose()
      logoVeiculos.Dispose()
   End Sub

   ''' <summary>
   ''' Every logo position is computed from ClientSize, so a full repaint on resize keeps the logos
   ''' anchored to the corners and the centre.
   ''' </summary>
   Private Sub frmPrincipal_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
      ' Atualizo o visual
      Me.Refresh()
   End Sub

   ''' <summary>
   ''' Polls the status written by the update check. An empty string, or any value other than S, N
   ''' or E, leaves the timer running and does nothing. Each of the three known values stops the
   ''' timer, so each check produces a single reaction.
   ''' </summary>
   Private Sub TimerCheckUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCheckUpdate.Tick

      Select Case strAtualizacaoDisponivel
         Case "S"
            TimerCheckUpdate.Enabled = False
            ' The admin and suporte logins, compared case-insensitively, may decline the update.
            ' Every other user is only told about it, and the update runs after OK is pressed.
            If LCase(usuario.login) = "admin" Or LCase(usuario.login) = "suporte" Then
               If MsgBox("Existem atualizações disponíveis!" & vbNewLine & vbNewLine & "Deseja atualizar agora?", vbQuestion + vbYesNo) = vbYes Then
                  Dim frm As New frmAtualizacaoAutomatica
                  frm.Show(Me)
                  frm.ExecutarAtualizacao()
               End If
            Else
               MsgBox("Existem atualizações disponíveis!" & vbNewLine & vbNewLine & "Clique no botão OK para iniciar o processo de atualização. Assim que o processo for concluído, o sistema reiniciará automaticamente.", vbInformation, "Atualização Automática")
               Dim frm As New frmAtualizacaoAutomatica
               frm.Show(Me)
               frm.ExecutarAtualizacao()
            End If

            ' The abort is attempted whether or not the update was accepted, and any exception
            ' from it is ignored.
            Try
               threadAutoUpdate.Abort()
            Catch ex As Exception
            End Try
         Case "N"
            TimerCheckUpdate.Enabled = False
            ' The message "already up to date" shows only for a manual check, never for the
            ' startup one.
            If bolVerificacaoInicial = False Then MsgBox("O sistema já está atualizado!", MsgBoxStyle.Information)
         Case "E"
            TimerCheckUpdate.Enabled = False
            If bolVerificacaoInicial = False Then
               ' When the check left an error text, it is added after the generic message.
               If strMensagemErro = "" Then
                  MsgBox("Ocorreu um erro ao verificar se existem atualizações disponíveis!", MsgBoxStyle.Exclamation, "Atualização Automática")
               Else
                  MsgBox("Ocorreu um erro ao verificar se existem atualizações disponíveis!" & vbNewLine & vbNewLine & strMensagemErro, MsgBoxStyle.Exclamation, "Atualização Automática")
               End If
            End If
      End Select

   End Sub

   ''' <summary>
   ''' Reads every permission row of the user's profile, ordered by id_detalhe, and applies each one
   ''' in turn across the whole menu tree. When two rows share a menu name, the later row decides
   ''' the final state.
   ''' </summary>
   Private Sub confMenus()
      Dim strSQL As String = ""
      Dim rst As New ADODB.Recordset

      strSQL = "SELECT * "
      strSQL &= "FROM `nss`.`permissao_menu_det` "
      strSQL &= "WHERE `id_permissao` = " & usuario.perfil_menus & " "
      strSQL &= "ORDER BY `id_detalhe` "
      If Consultar(strSQL, rst, True, True) Then
         Do While Not rst.EOF
            Call Me.setMenuEnabled(MenuPrincipal, rst.Fields("name").Value, rst.Fields("habilitado").Value)

            rst.MoveNext()
         Loop
         rst.Close()
      End If

   End Sub

   ''' <summary>
   ''' Each top-level item whose Name matches gets Enabled and Visible set to the same value, so a
   ''' denied item is hidden rather than greyed out. Every top-level item is then searched
   ''' recursively, so all items with that name anywhere in the tree are changed. A name that
   ''' matches nothing changes nothing.
   ''' </summary>
   Public Sub setMenuEnabled(ByRef pMenu As MenuStripEx, ByVal pMenuOptionName As String, ByVal pEnabled As Boolean)
      For Each item As ToolStripMenuItem In pMenu.Items
         If item.Name = pMenuOptionName Then
            item.Enabled = pEnabled
            item.Visible = pEnabled
         End If

         Call Me.setChildNodes(item, pMenuOptionName, pEnabled)
      Next
   End Sub

   ''' <summary>
   ''' The items are typed as Object, so Name, Enabled and Visible are resolved at run time.
   ''' Separators can be matched by name but are not descended into; every other item is searched
   ''' recursively through its own drop-down items.
   ''' </summary>
   Private Sub setChildNodes(ByVal pDropDownItem As ToolStripDropDownItem, ByVal pMenuOptionName As String, ByVal pEnabled As Boolean)
      For Each item As Object In pDropDownItem.DropDownItems
         If TypeOf item Is ToolStripSeparator Then
            If item.Name = pMenuOptionName Then
               item.Enabled = pEnabled
               item.Visible = pEnabled
            End If
         Else
            If item.Name = pMenuOptionName Then
               item.Enabled = pEnabled
               item.Visible = pEnabled
            End If
            Call Me.setChildNodes(item, pMenuOptionName, pEnabled)
         End If
      Next
   End Sub

   ''' <summary>
   ''' Each click creates a new instance, so repeated clicks open several windows. Show(Me) makes
   ''' each one owned by this form, which lets FecharJanelas close it later; the other open-form
   ''' handlers below follow the same pattern.
   ''' </summary>
   Private Sub VeículosToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VeículosToolStripMenuItem2.Click
      Dim f As New frmCadastroVeiculo
      f.Show(Me)
   End Sub

   Private Sub MarcasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarcasToolStripMenuItem1.Click
      Dim f As New frmCadastroMarca
      f.Show(Me)
   End Sub

   Private Sub ColaboradoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColaboradoresToolStripMenuItem.Click
      Dim f As New frmCadastroColaborador
      f.Show(Me)
   End Sub

   Private Sub EquipesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EquipesToolStripMenuItem.Click
      Dim f As New frmCadastroEquipe
      f.Show(Me)
   End Sub

   Private Sub TipoDeMovimentaçãoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoDeMovimentaçãoToolStripMenuItem1.Click
      Dim f As New frmCadastroTipoMovto
      f.Show(Me)
   End Sub

   Private Sub TipoDeCustoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoDeCustoToolStripMenuItem.Click
      Dim f As New frmCadastroTipoCusto
      f.Show(Me)
   End Sub

   Private Sub TipoDeAgendaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoDeAgendaToolStripMenuItem.Click
      Dim f As New frmCadastroTipoAgenda
      f.Show(Me)
   End Sub

   Private Sub MotivoDaSaídaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MotivoDaSaídaToolStripMenuItem.Click
      Dim f As New frmCadastroMotivoSaida
      f.Show(Me)
   End Sub

   Private Sub MenuCadastroFornecedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCadastroFornecedores.Click
      Dim f As New frmCadastroFornecedor
      f.Show(Me)
   End Sub

   Private Sub MenuCadastroContatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCadastroContatos.Click
      Dim f As New frmCadastroContatos
      f.Show(Me)
   End Sub

   Private Sub MenuCadastroProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCadastroProdutos.Click
      Dim f As New frmCadastroProduto
      f.Show(Me)
   End Sub

   Private Sub ConfiguraçãoDeClassContábilVidaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraçãoDeClassContábilVidaToolStripMenuItem.Click
      Dim f As New frmCadastroClassContabil
      f.Show(Me)
   End Sub

   Private Sub UsuáriosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsuáriosToolStripMenuItem1.Click
      Dim f As New frmCadastroUsuarios
      f.Show(Me)
   End Sub

   Private Sub PerfilDeAcessoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PerfilDeAcessoToolStripMenuItem.Click
      Dim f As New frmCadastroPermissaoMenu
      f.Show(Me)
   End Sub

   ''' <summary>
   ''' Closing here raises FormClosed, which then closes every owned window.
   ''' </summary>
   Private Sub SairToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem1.Click
      Me.Close()
   End Sub

   Private Sub frmPrincipal_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
      ' Fecho as janelas abertas a partir desta, e as abertas a partir delas
      FecharJanelas(Me)
   End Sub

   ''' <summary>
   ''' Depth-first: the windows owned by each owned form are closed before that form itself, so
   ''' nested windows opened from child forms are closed as well.
   ''' </summary>
   Private Sub FecharJanelas(ByVal dono As Form)
      For Each f As Form In dono.OwnedForms
         FecharJanelas(f)
         f.Close()
      Next
   End Sub

   Private Sub LançamentoDeCustosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LançamentoDeCustosToolStripMenuItem.Click
      Dim f As New frmLancamentoCusto
      f.Show(Me)
   End Sub

   Private Sub LançamentoDeCustoDeCombustívelToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LançamentoDeCustoDeCombustívelToolStripMenuItem1.Click
      Dim f As New frmCustoCombustivel
      f.Show(Me)
   End Sub

   Private Sub PesquisaDeCustosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesquisaDeCustosToolStripMenuItem.Click
      Dim f As New frmPesquisaCusto
      f.Show(Me)
   End Sub

   Private Sub MovimentaçãoDeColaboradoresToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MovimentaçãoDeColaboradoresToolStripMenuItem1.Click
      Dim f As New frmMovtoColaborador
      f.Show(Me)
   End Sub

   Private Sub MovimentaçãoDeVeículosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MovimentaçãoDeVeículosToolStripMenuItem1.Click
      Dim f As New frmLocalizarMovtoVeiculo
      f.Show(Me)
   End Sub

   Private Sub PesquisaMovimentaçãoDeOrdemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesquisaMovimentaçãoDeOrdemToolStripMenuItem.Click
      Dim f As New frmPesquisaOrdem
      f.Show(Me)
   End Sub

   Private Sub AgendaDeVeículosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgendaDeVeículosToolStripMenuItem.Click
      Dim f As New frmAgendaVeiculo
      f.Show(Me)
   End Sub

   ''' <summary>
   ''' The menu item and the btEncerramentoMensal toolbar button both open frmEncerramentoMensal.
   ''' </summary>
   Private Sub EncerramentoMensalToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncerramentoMensalToolStripMenuItem1.Click
      Dim f As New frmEncerramentoMensal
      f.Show(Me)
   End Sub

   Private Sub MenuIntegracaoGeracaoPlanilhaSalarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuIntegracaoGeracaoPlanilhaSalarios.Click
      Dim f As New frmGeracaoPlanilhaSalarios
      f.Show(Me)
   End Sub

   Private Sub ImportaçãoDeSaláriosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportaçãoDeSaláriosToolStripMenuItem1.Click
      Dim f As New frmImportacaoSalario
      f.Show(Me)
   End Sub

   Private Sub MenuRelatoriosCadastrosVeiculos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRelatoriosCadastrosVeiculos.Click
      Dim f As New frmRelVeiculo
      f.Show(Me)
   End Sub

   Private Sub MenuRelatoriosCadastrosCnhVencer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRelatoriosCadastrosCnhVencer.Click
      Dim f As New frmRelCnhVencer
      f.Show(Me)
   End Sub

   Private Sub CustoDeVeículosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustoDeVeículosToolStripMenuItem.Click
      Dim f As New frmRelCustoVeiculos
      f.Show(Me)
   End Sub

   Private Sub MédiaECustoDeVeículosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MédiaECustoDeVeículosToolStripMenuItem.Click
      Dim f As New frmRelatioMediaVeic
      f.Show(Me)
   End Sub

   Private Sub EspelhoDeMovtoDeVeículosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspelhoDeMovtoDeVeículosToolStripMenuItem.Click
      Dim f As New frmRelEspelhoMovtVeic
      f.Show(Me)
   End Sub

   Private Sub MenuRelatoriosDemonstrativoDeCustos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRelatoriosDemonstrativoDeCustos.Click
      Dim f As New frmRelDemonstrativoCustos
      f.Show(Me)
   End Sub

   Private Sub DemonstrativoDeCustosDeTransporteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DemonstrativoDeCustosDeTransporteToolStripMenuItem.Click
      Dim f As New frmRelDemonstrativoTranporte
      f.Show(Me)
   End Sub

   Private Sub HomemHoraETransporteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomemHoraETransporteToolStripMenuItem1.Click
      Dim f As New frmRelatorioMemoriaCalculoHH
      f.Show(Me)
   End Sub

   Private Sub MenuRelatoriosMemoriaCalculoVeiculos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRelatoriosMemoriaCalculoVeiculos.Click
      Dim f As New frmRelatorioMemoriaCalculoVeiculos
      f.Show(Me)
   End Sub

   Private Sub MenuRelatoriosRelatoriosGerenciais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRelatoriosRelatoriosGerenciais.Click
      Dim f As New frmRelatoriosGerenciais
      f.Show(Me)
   End Sub

   Private Sub CustoPorOrdemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustoPorOrdemToolStripMenuItem.Click
      Dim f As New frmRelCustoOrdem
      f.Show(Me)
   End Sub

   Private Sub CustoPorColaboradorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustoPorColaboradorToolStripMenuItem.Click
      Dim f As New frmRelCustoColaborador
      f.Show(Me)
   End Sub

   Private Sub RelatórioMotivoPorCustoTotalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelatórioMotivoPorCustoTotalToolStripMenuItem.Click
      Dim f As New frmRelMotivoCustoTotal
      f.Show(Me)
   End Sub

   Private Sub ConfiguraçõesGeraisToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraçõesGeraisToolStripMenuItem1.Click
      Dim f As New frmConfiguracoes
      f.Show(Me)
   End Sub

   Private Sub ConfiguraçõesDeProxyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraçõesDeProxyToolStripMenuItem.Click
      Dim f As New frmConfiguracoesProxy
      f.Show(Me)
   End Sub

   ''' <summary>
   ''' The connection is dropped and the login form is shown before this form closes; the close then
   ''' takes every owned window with it.
   ''' </summary>
   Private Sub TrocarUsuárioToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrocarUsuárioToolStripMenuItem1.Click
      Desconectar()
      frmLogin.Show()
      Me.Close()
   End Sub

   ''' <summary>
   ''' Unlike the startup selection, this opens the company dialog modeless, so the main form stays
   ''' usable while it is open.
   ''' </summary>
   Private Sub TrocarEmpresaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrocarEmpresaToolStripMenuItem1.Click
      Dim f As New frmSelecionarRegional
      f.Show(Me)
   End Sub

   Private Sub MenuRastreamentoDeOperacoes_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRastreamentoDeOperacoes.Click
      Dim f As New frmRastreamento
      f.Show(Me)
   End Sub

   Private Sub RastreamentoDeOperaçõesNovoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RastreamentoDeOperaçõesNovoToolStripMenuItem.Click
      Dim f As New frmRastreamentoNovo
      f.Show(Me)
   End Sub

   Private Sub CriarBackupToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CriarBackupToolStripMenuItem1.Click
      Dim f As New frmMySqlBackUp
      f.Show(Me)
   End Sub

   Private Sub RestaurarBackupToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestaurarBackupToolStripMenuItem1.Click
      Dim f As New frmMySqlRestore
      f.Show(Me)
   End Sub

   Private Sub PârametrosDeConfiguraçãoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PârametrosDeConfiguraçãoToolStripMenuItem1.Click
      Dim f As New frmMySqlConfig
      f.Show(Me)
   End Sub

   ''' <summary>
   ''' Same setup as the startup check, but with bolVerificacaoInicial set to False so the tick also
   ''' reports "already up to date" and errors. This path runs even when a debugger is attached.
   ''' </summary>
   Private Sub VerificarAtualizaçõesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerificarAtualizaçõesToolStripMenuItem1.Click
      AutoUpdate.modPrincipal.strAssemblyName = System.Reflection.Assembly.GetEntryAssembly().GetName().Name
      AutoUpdate.modPrincipal.strNomeSistema = nomeSistema
      AutoUpdate.modPrincipal.intIdEmpresa = intIdEmpresa
      AutoUpdate.modPrincipal.intIdUsuario = usuario.id

      strAtualizacaoDisponivel = ""
      TimerCheckUpdate.Enabled = True
      bolVerificacaoInicial = False
      Call IniciaVerificacao("S", TipoUpdate.STANDARD)
   End Sub

   Private Sub NotasDaVersãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotasDaVersãoToolStripMenuItem.Click
      Dim f As New frmChangeLog
      f.Show(Me)
   End Sub

   Private Sub GerarupdatedatNaPastaDoExecutávelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GerarupdatedatNaPastaDoExecutávelToolStripMenuItem.Click
      ' Both file names are passed as a single semicolon-separated string, with an empty second
      ' argument.
      MontaUpdateDat("update.dat;version.dat", "")
   End Sub

   ''' <summary>
   ''' The toolbar buttons repeat menu actions and open the same forms, except btMovtoVeiculo, which
   ''' opens frmConsultaMovimentacao while the vehicle movement menu opens frmLocalizarMovtoVeiculo.
   ''' </summary>
   Private Sub btCadastroColaborador_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCadastroColaborador.Click
      Dim f As New frmCadastroColaborador
      f.Show(Me)
   End Sub

   Private Sub btCadastroEquipe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCadastroEquipe.Click
      Dim f As New frmCadastroEquipe
      f.Show(Me)
   End Sub

   Private Sub btCadastroVeiculos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCadastroVeiculos.Click
      Dim f As New frmCadastroVeiculo
      f.Show(Me)
   End Sub

   Private Sub btLanctoCusto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLanctoCusto.Click
      Dim f As New frmLancamentoCusto
      f.Show(Me)
   End Sub

   Private Sub btLanctoCombustivel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLanctoCombustivel.Click
      Dim f As New frmCustoCombustivel
      f.Show(Me)
   End Sub

   Private Sub btMovtoColaborador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMovtoColaborador.Click
      Dim f As New frmMovtoColaborador
      f.Show(Me)
   End Sub

   Private Sub btMovtoVeiculo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMovtoVeiculo.Click
      Dim f As New frmConsultaMovimentacao
      f.Show(Me)
   End Sub

   Private Sub btEncerramentoMensal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEncerramentoMensal.Click
      Dim f As New frmEncerramentoMensal
      f.Show(Me)
   End Sub

   Private Sub RequisiçãoDeCombustívelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RequisiçãoDeCombustívelToolStripMenuItem.Click
      Dim f As New frmRequisicaoCombustivel
      f.Show(Me)
   End Sub

   ''' <summary>
   ''' The test form is reachable through this menu item for every user whose profile does not hide
   ''' it.
   ''' </summary>
   Private Sub TestesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestesToolStripMenuItem.Click
      Dim f As New frmTestes
      f.Show(Me)
   End Sub

   Private Sub TotalDeHorasPorOrdemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalDeHorasPorOrdemToolStripMenuItem.Click
      Dim f As New frmRelTotalHoras
      f.Show(Me)
   End Sub
End Class
