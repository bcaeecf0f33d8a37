<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConsultaMovimentacao
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripEx1 As Veiculos.ToolStripEx
    Friend WithEvents btListar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents lvVeiculos As System.Windows.Forms.ListView
    Friend WithEvents colCodigoVeiculo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDescricaoVeiculo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colIndicativoVeiculo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colPlacaVeiculo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCodigoOrdem As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTipoOrdem As System.Windows.Forms.ColumnHeader
    Friend WithEvents colOrdem As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSubOrdem As System.Windows.Forms.ColumnHeader
    Friend WithEvents colKmRodado As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtTotalKm As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTotalKmOdi As System.Windows.Forms.TextBox
    Friend WithEvents lvVeiculosOdi As System.Windows.Forms.ListView
    Friend WithEvents colCodigoMovOdi As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDataOdi As System.Windows.Forms.ColumnHeader
    Friend WithEvents colKmRodadoOdi As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTotalKmSemOrdem As System.Windows.Forms.TextBox
    Friend WithEvents lvVeiculosSemOrdem As System.Windows.Forms.ListView
    Friend WithEvents colCodigoSemOrdem As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDataSemOrdem As System.Windows.Forms.ColumnHeader
    Friend WithEvents colKmRodadoSemOrdem As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTotalKmOdd As System.Windows.Forms.TextBox
    Friend WithEvents lvVeiculosOdd As System.Windows.Forms.ListView
    Friend WithEvents colCodigoMovOdd As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDataOdd As System.Windows.Forms.ColumnHeader
    Friend WithEvents colKmRodadoOdd As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTotalKmOdiOdd As System.Windows.Forms.TextBox
    Friend WithEvents lvVeiculosOdiOdd As System.Windows.Forms.ListView
    Friend WithEvents colCodigoMovOdiOdd As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDataOdiOdd As System.Windows.Forms.ColumnHeader
    Friend WithEvents colKmRodadoOdiOdd As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpDataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpDataInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents btRefreshVeiculos As System.Windows.Forms.Button
    Friend WithEvents cbVeiculos As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoOrdem As System.Windows.Forms.TextBox
    Friend WithEvents btLimparOrdem As System.Windows.Forms.Button
    Friend WithEvents btPesquisarOrdem As System.Windows.Forms.Button
    Friend WithEvents txtSubOrdem As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtOrdem As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTotalHomemHoraSemOrdem As System.Windows.Forms.TextBox
    Friend WithEvents lvColaboradoresSemOrdem As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStripEx1 = New Veiculos.ToolStripEx
        Me.btListar = New ToolStripButton("&Listar", My.Resources.Resources.search)
        Me.btFechar = New ToolStripButton("&Fechar", My.Resources.Resources.home)
        Me.GroupBox6 = New GroupBox : Me.Label7 = New Label : Me.dtpDataInicio = New DateTimePicker : Me.Label6 = New Label : Me.dtpDataFim = New DateTimePicker
        Me.Label8 = New Label : Me.cbVeiculos = New ComboBox : Me.btRefreshVeiculos = New Button
        Me.Label16 = New Label : Me.cbColaborador = New ComboBox : Me.btRefreshColaboradores = New Button
        Me.Label9 = New Label : Me.txtCodigoOrdem = New TextBox : Me.btPesquisarOrdem = New Button : Me.btLimparOrdem = New Button
        Me.Label10 = New Label : Me.txtOrdem = New TextBox : Me.Label11 = New Label : Me.txtSubOrdem = New TextBox
        Me.TabControl1 = New TabControl : Me.TabPage1 = New TabPage : Me.TabPage2 = New TabPage : Me.TabPage3 = New TabPage
        Me.TableLayoutPanel1 = New TableLayoutPanel : Me.TableLayoutPanel2 = New TableLayoutPanel : Me.TableLayoutPanel3 = New TableLayoutPanel
        Me.GroupBox1 = New GroupBox : Me.lvVeiculos = New ListView : Me.Label1 = New Label : Me.txtTotalKm = New TextBox
        Me.GroupBox2 = New GroupBox : Me.lvVeiculosOdi = New ListView : Me.Label2 = New Label : Me.txtTotalKmOdi = New TextBox
        Me.GroupBox3 = New GroupBox : Me.lvVeiculosOdiOdd = New ListView : Me.Label3 = New Label : Me.txtTotalKmOdiOdd = New TextBox
        Me.GroupBox4 = New GroupBox : Me.lvVeiculosOdd = New ListView : Me.Label4 = New Label : Me.txtTotalKmOdd = New TextBox
        Me.GroupBox5 = New GroupBox : Me.lvVeiculosSemOrdem = New ListView : Me.Label5 = New Label : Me.txtTotalKmSemOrdem = New TextBox
        Me.GroupBox11 = New GroupBox : Me.lvColaboradores = New ListView : Me.Label17 = New Label : Me.txtTotalHomemHora = New TextBox
        Me.GroupBox10 = New GroupBox : Me.lvColaboradoresOdi = New ListView : Me.Label15 = New Label : Me.txtTotalHomemHoraOdi = New TextBox
        Me.GroupBox9 = New GroupBox : Me.lvColaboradoresOdiOdd = New ListView : Me.Label14 = New Label : Me.txtTotalHomemHoraOdiOdd = New TextBox
        Me.GroupBox8 = New GroupBox : Me.lvColaboradoresOdd = New ListView : Me.Label13 = New Label : Me.txtTotalHomemHoraOdd = New TextBox
        Me.GroupBox7 = New GroupBox : Me.lvColaboradoresSemOrdem = New ListView : Me.Label12 = New Label : Me.txtTotalHomemHoraSemOrdem = New TextBox
        Me.GroupBox15 = New GroupBox : Me.lvVeiculosMunckOdi = New ListView : Me.Label21 = New Label : Me.txtTotalMunckHoraOdi = New TextBox
        Me.GroupBox14 = New GroupBox : Me.lvVeiculosMunckOdiOdd = New ListView : Me.Label20 = New Label : Me.txtTotalMunckHoraOdiOdd = New TextBox
        Me.GroupBox13 = New GroupBox : Me.lvVeiculosMunckOdd = New ListView : Me.Label19 = New Label : Me.txtTotalMunckHoraOdd = New TextBox
        Me.GroupBox12 = New GroupBox : Me.lvVeiculosMunckSemOrdem = New ListView : Me.Label18 = New Label : Me.txtTotalMunckHoraSemOrdem = New TextBox
        Me.colCodigoVeiculo = Coluna("Cód.") : Me.colDescricaoVeiculo = Coluna("Veículo", 180) : Me.colIndicativoVeiculo = Coluna("Indicativo") : Me.colPlacaVeiculo = Coluna("Placa")
        Me.colCodigoOrdem = Coluna("Cód. Ordem") : Me.colTipoOrdem = Coluna("Tipo") : Me.colOrdem = Coluna("Ordem") : Me.colSubOrdem = Coluna("Sub-ordem") : Me.colKmRodado = Coluna("Km rodado")
        Me.colCodigoMovOdi = Coluna("Movto") : Me.colDataOdi = Coluna("Data") : Me.colKmRodadoOdi = Coluna("Km rodado")
        Me.colCodigoMovOdiOdd = Coluna("Movto") : Me.colDataOdiOdd = Coluna("Data") : Me.colKmRodadoOdiOdd = Coluna("Km rodado")
        Me.colCodigoMovOdd = Coluna("Movto") : Me.colDataOdd = Coluna("Data") : Me.colKmRodadoOdd = Coluna("Km rodado")
        Me.colCodigoSemOrdem = Coluna("Movto") : Me.colDataSemOrdem = Coluna("Data") : Me.colKmRodadoSemOrdem = Coluna("Km rodado")
        Me.ColumnHeader13 = Coluna("Cód.") : Me.ColumnHeader14 = Coluna("Colaborador", 180) : Me.ColumnHeader17 = Coluna("ODI") : Me.ColumnHeader18 = Coluna("ODI / ODD")
        Me.ColumnHeader19 = Coluna("ODD") : Me.ColumnHeader20 = Coluna("Sem ordem") : Me.ColumnHeader21 = Coluna("Total")
        Me.ColumnHeader10 = Coluna("Movto") : Me.ColumnHeader11 = Coluna("Colaborador", 150) : Me.ColumnHeader12 = Coluna("Horas")
        Me.ColumnHeader7 = Coluna("Movto") : Me.ColumnHeader8 = Coluna("Colaborador", 150) : Me.ColumnHeader9 = Coluna("Horas")
        Me.ColumnHeader4 = Coluna("Movto") : Me.ColumnHeader5 = Coluna("Colaborador", 150) : Me.ColumnHeader6 = Coluna("Horas")
        Me.ColumnHeader1 = Coluna("Movto") : Me.ColumnHeader2 = Coluna("Colaborador", 150) : Me.ColumnHeader3 = Coluna("Horas")
        Me.ColumnHeader29 = Coluna("Movto") : Me.ColumnHeader30 = Coluna("Data") : Me.ColumnHeader31 = Coluna("Horas Munck")
        Me.ColumnHeader26 = Coluna("Movto") : Me.ColumnHeader27 = Coluna("Data") : Me.ColumnHeader28 = Coluna("Horas Munck")
        Me.ColumnHeader23 = Coluna("Movto") : Me.ColumnHeader24 = Coluna("Data") : Me.ColumnHeader25 = Coluna("Horas Munck")
        Me.ColumnHeader15 = Coluna("Movto") : Me.ColumnHeader16 = Coluna("Data") : Me.ColumnHeader22 = Coluna("Horas Munck")
        '
        'ToolStripEx1
        '
        For Each item As ToolStripButton In {Me.btListar, Me.btFechar}
            item.ImageScaling = ToolStripItemImageScaling.None
            item.TextImageRelation = TextImageRelation.ImageAboveText
            Me.ToolStripEx1.Items.Add(item)
        Next
        '
        'GroupBox6: the filters
        '
        Me.GroupBox6.Text = "Filtros"
        Me.GroupBox6.Dock = DockStyle.Top
        Me.GroupBox6.Height = 80
        Colocar(Me.GroupBox6, Me.Label7, 10, 22, 75, "Data inicial:")
        Colocar(Me.GroupBox6, Me.dtpDataInicio, 85, 18, 100)
        Colocar(Me.GroupBox6, Me.Label6, 195, 22, 65, "Data final:")
        Colocar(Me.GroupBox6, Me.dtpDataFim, 260, 18, 100)
        Colocar(Me.GroupBox6, Me.Label8, 370, 22, 50, "Veículo:")
        Colocar(Me.GroupBox6, Me.cbVeiculos, 420, 18, 250)
        Colocar(Me.GroupBox6, Me.btRefreshVeiculos, 672, 17, 24)
        Colocar(Me.GroupBox6, Me.Label16, 10, 50, 75, "Colaborador:")
        Colocar(Me.GroupBox6, Me.cbColaborador, 85, 46, 250)
        Colocar(Me.GroupBox6, Me.btRefreshColaboradores, 337, 45, 24)
        Colocar(Me.GroupBox6, Me.Label9, 370, 50, 50, "Ordem:")
        Colocar(Me.GroupBox6, Me.txtCodigoOrdem, 420, 46, 55)
        Colocar(Me.GroupBox6, Me.btPesquisarOrdem, 477, 45, 24)
        Colocar(Me.GroupBox6, Me.btLimparOrdem, 503, 45, 24)
        Colocar(Me.GroupBox6, Me.Label10, 535, 50, 40, "Nº:")
        Colocar(Me.GroupBox6, Me.txtOrdem, 575, 46, 100)
        Colocar(Me.GroupBox6, Me.Label11, 685, 50, 65, "Sub-ordem:")
        Colocar(Me.GroupBox6, Me.txtSubOrdem, 750, 46, 60)
        Me.dtpDataInicio.Format = DateTimePickerFormat.Short
        Me.dtpDataFim.Format = DateTimePickerFormat.Short
        Me.cbVeiculos.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cbColaborador.DropDownStyle = ComboBoxStyle.DropDownList
        Me.btRefreshVeiculos.Image = My.Resources.Resources._22
        Me.btRefreshColaboradores.Image = My.Resources.Resources._22
        Me.btPesquisarOrdem.Image = My.Resources.Resources.search1
        Me.btLimparOrdem.Image = My.Resources.Resources.remove1
        Me.txtCodigoOrdem.ReadOnly = True
        Me.txtOrdem.ReadOnly = True
        Me.txtSubOrdem.ReadOnly = True
        '
        'TabPage1: km run per vehicle and order, and per movement by order type
        '
        Grupo(Me.GroupBox1, "Km rodado por veículo e ordem", Me.lvVeiculos, Me.Label1, Me.txtTotalKm, Me.colCodigoVeiculo, Me.colDescricaoVeiculo, Me.colIndicativoVeiculo, Me.colPlacaVeiculo, Me.colCodigoOrdem, Me.colTipoOrdem, Me.colOrdem, Me.colSubOrdem, Me.colKmRodado)
        Grupo(Me.GroupBox2, "ODI", Me.lvVeiculosOdi, Me.Label2, Me.txtTotalKmOdi, Me.colCodigoMovOdi, Me.colDataOdi, Me.colKmRodadoOdi)
        Grupo(Me.GroupBox3, "ODI / ODD", Me.lvVeiculosOdiOdd, Me.Label3, Me.txtTotalKmOdiOdd, Me.colCodigoMovOdiOdd, Me.colDataOdiOdd, Me.colKmRodadoOdiOdd)
        Grupo(Me.GroupBox4, "ODD", Me.lvVeiculosOdd, Me.Label4, Me.txtTotalKmOdd, Me.colCodigoMovOdd, Me.colDataOdd, Me.colKmRodadoOdd)
        Grupo(Me.GroupBox5, "Sem ordem", Me.lvVeiculosSemOrdem, Me.Label5, Me.txtTotalKmSemOrdem, Me.colCodigoSemOrdem, Me.colDataSemOrdem, Me.colKmRodadoSemOrdem)
        Quadro(Me.TabPage1, "Km rodado", Me.TableLayoutPanel1, Me.GroupBox1, Me.GroupBox2, Me.GroupBox3, Me.GroupBox4, Me.GroupBox5)
        '
        'TabPage2: the collaborators' man-hours
        '
        Grupo(Me.GroupBox11, "Homem-hora por colaborador", Me.lvColaboradores, Me.Label17, Me.txtTotalHomemHora, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21)
        Grupo(Me.GroupBox10, "ODI", Me.lvColaboradoresOdi, Me.Label15, Me.txtTotalHomemHoraOdi, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12)
        Grupo(Me.GroupBox9, "ODI / ODD", Me.lvColaboradoresOdiOdd, Me.Label14, Me.txtTotalHomemHoraOdiOdd, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9)
        Grupo(Me.GroupBox8, "ODD", Me.lvColaboradoresOdd, Me.Label13, Me.txtTotalHomemHoraOdd, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6)
        Grupo(Me.GroupBox7, "Sem ordem", Me.lvColaboradoresSemOrdem, Me.Label12, Me.txtTotalHomemHoraSemOrdem, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3)
        Quadro(Me.TabPage2, "Homem-hora", Me.TableLayoutPanel2, Me.GroupBox11, Me.GroupBox10, Me.GroupBox9, Me.GroupBox8, Me.GroupBox7)
        '
        'TabPage3: the Munck hours per movement by order type
        '
        Grupo(Me.GroupBox15, "ODI", Me.lvVeiculosMunckOdi, Me.Label21, Me.txtTotalMunckHoraOdi, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31)
        Grupo(Me.GroupBox14, "ODI / ODD", Me.lvVeiculosMunckOdiOdd, Me.Label20, Me.txtTotalMunckHoraOdiOdd, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28)
        Grupo(Me.GroupBox13, "ODD", Me.lvVeiculosMunckOdd, Me.Label19, Me.txtTotalMunckHoraOdd, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25)
        Grupo(Me.GroupBox12, "Sem ordem", Me.lvVeiculosMunckSemOrdem, Me.Label18, Me.txtTotalMunckHoraSemOrdem, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader22)
        Quadro(Me.TabPage3, "Horas Munck", Me.TableLayoutPanel3, Nothing, Me.GroupBox15, Me.GroupBox14, Me.GroupBox13, Me.GroupBox12)
        '
        'frmConsultaMovimentacao
        '
        Me.TabControl1.Dock = DockStyle.Fill
        Me.TabControl1.TabPages.AddRange({Me.TabPage1, Me.TabPage2, Me.TabPage3})
        Me.Controls.AddRange(New Control() {Me.TabControl1, Me.GroupBox6, Me.ToolStripEx1})
        Me.ClientSize = New System.Drawing.Size(960, 680)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Consultar Movimentação"
    End Sub

    Private Function Coluna(ByVal texto As String, Optional ByVal largura As Integer = 80) As ColumnHeader
        Return New ColumnHeader With {.Text = texto, .Width = largura}
    End Function

    Private Sub Colocar(ByVal pai As Control, ByVal controle As Control, ByVal x As Integer, ByVal y As Integer, ByVal largura As Integer, Optional ByVal texto As String = Nothing)
        controle.SetBounds(x, y, largura, If(TypeOf controle Is Button, 22, controle.Height))
        If texto IsNot Nothing Then controle.Text = texto
        pai.Controls.Add(controle)
    End Sub

    ''' <summary>A list in a group box, with "Total:" and a read-only box for its total below it.</summary>
    Private Sub Grupo(ByVal gb As GroupBox, ByVal titulo As String, ByVal lv As ListView, ByVal lbl As Label, ByVal txt As TextBox, ByVal ParamArray colunas() As ColumnHeader)
        gb.Text = titulo
        gb.Dock = DockStyle.Fill
        lv.View = View.Details
        lv.FullRowSelect = True
        lv.HideSelection = False
        lv.Dock = DockStyle.Fill
        lv.Columns.AddRange(colunas)
        lbl.Text = "Total:"
        lbl.Dock = DockStyle.Bottom
        lbl.Height = 16
        txt.ReadOnly = True
        txt.TextAlign = HorizontalAlignment.Right
        txt.Dock = DockStyle.Bottom
        gb.Controls.AddRange(New Control() {lv, lbl, txt})
    End Sub

    ''' <summary>A tab page: a group on top where one is given, the four order-type groups two by two below.</summary>
    Private Sub Quadro(ByVal pagina As TabPage, ByVal titulo As String, ByVal tlp As TableLayoutPanel, ByVal topo As GroupBox, ByVal ParamArray grupos() As GroupBox)
        pagina.Text = titulo
        tlp.Dock = DockStyle.Fill
        tlp.ColumnCount = 2
        tlp.RowCount = 2
        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        For i = 0 To 3
            tlp.Controls.Add(grupos(i), i Mod 2, i \ 2)
        Next
        pagina.Controls.Add(tlp)
        If topo IsNot Nothing Then
            topo.Dock = DockStyle.Top
            topo.Height = 200
            pagina.Controls.Add(topo)
        End If
    End Sub
End Class
