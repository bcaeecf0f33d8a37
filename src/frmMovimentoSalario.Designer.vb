<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovimentoSalario
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btNovo = New System.Windows.Forms.ToolStripButton()
        Me.btSalvar = New System.Windows.Forms.ToolStripButton()
        Me.btExcluir = New System.Windows.Forms.ToolStripButton()
        Me.btImprimir = New System.Windows.Forms.ToolStripButton()
        Me.btPesquisar = New System.Windows.Forms.ToolStripButton()
        Me.btFechar = New System.Windows.Forms.ToolStripButton()
        Me.txtCodigoPrincipal = New System.Windows.Forms.TextBox()
        Me.lblMesAno = New System.Windows.Forms.Label()
        Me.dtpMesAno = New System.Windows.Forms.DateTimePicker()
        Me.lblColaborador = New System.Windows.Forms.Label()
        Me.txtCodigoColaborador = New System.Windows.Forms.TextBox()
        Me.btLocalizarColaborador = New System.Windows.Forms.Button()
        Me.txtNomeColaborador = New System.Windows.Forms.TextBox()
        Me.lblSalarioVantagens = New System.Windows.Forms.Label()
        Me.txtSalarioVantagens = New System.Windows.Forms.TextBox()
        Me.lblFerias = New System.Windows.Forms.Label()
        Me.txtFerias = New System.Windows.Forms.TextBox()
        Me.lblUmTerco = New System.Windows.Forms.Label()
        Me.txtUmTerco = New System.Windows.Forms.TextBox()
        Me.lblDecimoTerceiro = New System.Windows.Forms.Label()
        Me.txtDecimoTerceiro = New System.Windows.Forms.TextBox()
        Me.lblInss = New System.Windows.Forms.Label()
        Me.txtInss = New System.Windows.Forms.TextBox()
        Me.lblFgts = New System.Windows.Forms.Label()
        Me.txtFgts = New System.Windows.Forms.TextBox()
        Me.lblConvMedico = New System.Windows.Forms.Label()
        Me.txtConvMedico = New System.Windows.Forms.TextBox()
        Me.lblConvOdonto = New System.Windows.Forms.Label()
        Me.txtConvOdonto = New System.Windows.Forms.TextBox()
        Me.lblSeguroVida = New System.Windows.Forms.Label()
        Me.txtSeguroVida = New System.Windows.Forms.TextBox()
        Me.lblValeAlimentacao = New System.Windows.Forms.Label()
        Me.txtValeAlimentacao = New System.Windows.Forms.TextBox()
        Me.lblHorasMes = New System.Windows.Forms.Label()
        Me.txtHorasMes = New System.Windows.Forms.TextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btNovo, Me.btSalvar, Me.btExcluir, Me.btImprimir, Me.btPesquisar, Me.btFechar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(523, 54)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btNovo
        '
        Me.btNovo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNovo.Image = My.Resources.Resources.add
        Me.btNovo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btNovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btNovo.Name = "btNovo"
        Me.btNovo.Size = New System.Drawing.Size(40, 51)
        Me.btNovo.Text = "&Novo"
        Me.btNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btSalvar
        '
        Me.btSalvar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSalvar.Image = My.Resources.Resources.accept
        Me.btSalvar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btSalvar.Name = "btSalvar"
        Me.btSalvar.Size = New System.Drawing.Size(42, 51)
        Me.btSalvar.Text = "&Salvar"
        Me.btSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btExcluir
        '
        Me.btExcluir.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btExcluir.Image = My.Resources.Resources.remove
        Me.btExcluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btExcluir.Name = "btExcluir"
        Me.btExcluir.Size = New System.Drawing.Size(45, 51)
        Me.btExcluir.Text = "&Excluir"
        Me.btExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btImprimir
        '
        Me.btImprimir.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btImprimir.Image = My.Resources.Resources.printer
        Me.btImprimir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btImprimir.Name = "btImprimir"
        Me.btImprimir.Size = New System.Drawing.Size(57, 51)
        Me.btImprimir.Text = "&Imprimir"
        Me.btImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btPesquisar
        '
        Me.btPesquisar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btPesquisar.Image = My.Resources.Resources.search
        Me.btPesquisar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btPesquisar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btPesquisar.Name = "btPesquisar"
        Me.btPesquisar.Size = New System.Drawing.Size(61, 51)
        Me.btPesquisar.Text = "&Pesquisar"
        Me.btPesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btFechar
        '
        Me.btFechar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFechar.Image = My.Resources.Resources.home
        Me.btFechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btFechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btFechar.Name = "btFechar"
        Me.btFechar.Size = New System.Drawing.Size(46, 51)
        Me.btFechar.Text = "&Fechar"
        Me.btFechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'txtCodigoPrincipal
        '
        Me.txtCodigoPrincipal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoPrincipal.Location = New System.Drawing.Point(453, 12)
        Me.txtCodigoPrincipal.Name = "txtCodigoPrincipal"
        Me.txtCodigoPrincipal.ReadOnly = True
        Me.txtCodigoPrincipal.Size = New System.Drawing.Size(58, 23)
        Me.txtCodigoPrincipal.TabIndex = 4
        Me.txtCodigoPrincipal.TabStop = False
        Me.txtCodigoPrincipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMesAno
        '
        Me.lblMesAno.AutoSize = True
        Me.lblMesAno.Location = New System.Drawing.Point(20, 68)
        Me.lblMesAno.Name = "lblMesAno"
        Me.lblMesAno.Text = "Mês/Ano:"
        Me.lblMesAno.TabIndex = 5
        '
        'dtpMesAno
        '
        Me.dtpMesAno.Location = New System.Drawing.Point(140, 65)
        Me.dtpMesAno.Name = "dtpMesAno"
        Me.dtpMesAno.Size = New System.Drawing.Size(90, 23)
        Me.dtpMesAno.TabIndex = 6
        Me.dtpMesAno.CustomFormat = "MM/yyyy"
        Me.dtpMesAno.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        '
        'lblColaborador
        '
        Me.lblColaborador.AutoSize = True
        Me.lblColaborador.Location = New System.Drawing.Point(20, 98)
        Me.lblColaborador.Name = "lblColaborador"
        Me.lblColaborador.Text = "Colaborador:"
        Me.lblColaborador.TabIndex = 7
        '
        'txtCodigoColaborador
        '
        Me.txtCodigoColaborador.Location = New System.Drawing.Point(140, 95)
        Me.txtCodigoColaborador.Name = "txtCodigoColaborador"
        Me.txtCodigoColaborador.Size = New System.Drawing.Size(60, 23)
        Me.txtCodigoColaborador.TabIndex = 8
        Me.txtCodigoColaborador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btLocalizarColaborador
        '
        Me.btLocalizarColaborador.Location = New System.Drawing.Point(203, 94)
        Me.btLocalizarColaborador.Name = "btLocalizarColaborador"
        Me.btLocalizarColaborador.Size = New System.Drawing.Size(25, 25)
        Me.btLocalizarColaborador.TabIndex = 9
        Me.btLocalizarColaborador.Image = My.Resources.Resources.search1
        '
        'txtNomeColaborador
        '
        Me.txtNomeColaborador.Location = New System.Drawing.Point(231, 95)
        Me.txtNomeColaborador.Name = "txtNomeColaborador"
        Me.txtNomeColaborador.Size = New System.Drawing.Size(270, 23)
        Me.txtNomeColaborador.TabIndex = 10
        Me.txtNomeColaborador.ReadOnly = True
        '
        'lblSalarioVantagens
        '
        Me.lblSalarioVantagens.AutoSize = True
        Me.lblSalarioVantagens.Location = New System.Drawing.Point(20, 131)
        Me.lblSalarioVantagens.Name = "lblSalarioVantagens"
        Me.lblSalarioVantagens.Text = "Salário e vantagens:"
        Me.lblSalarioVantagens.TabIndex = 11
        '
        'txtSalarioVantagens
        '
        Me.txtSalarioVantagens.Location = New System.Drawing.Point(140, 128)
        Me.txtSalarioVantagens.Name = "txtSalarioVantagens"
        Me.txtSalarioVantagens.Size = New System.Drawing.Size(110, 23)
        Me.txtSalarioVantagens.TabIndex = 12
        Me.txtSalarioVantagens.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFerias
        '
        Me.lblFerias.AutoSize = True
        Me.lblFerias.Location = New System.Drawing.Point(275, 131)
        Me.lblFerias.Name = "lblFerias"
        Me.lblFerias.Text = "Férias:"
        Me.lblFerias.TabIndex = 13
        '
        'txtFerias
        '
        Me.txtFerias.Location = New System.Drawing.Point(395, 128)
        Me.txtFerias.Name = "txtFerias"
        Me.txtFerias.Size = New System.Drawing.Size(110, 23)
        Me.txtFerias.TabIndex = 14
        Me.txtFerias.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUmTerco
        '
        Me.lblUmTerco.AutoSize = True
        Me.lblUmTerco.Location = New System.Drawing.Point(20, 161)
        Me.lblUmTerco.Name = "lblUmTerco"
        Me.lblUmTerco.Text = "1/3 de férias:"
        Me.lblUmTerco.TabIndex = 15
        '
        'txtUmTerco
        '
        Me.txtUmTerco.Location = New System.Drawing.Point(140, 158)
        Me.txtUmTerco.Name = "txtUmTerco"
        Me.txtUmTerco.Size = New System.Drawing.Size(110, 23)
        Me.txtUmTerco.TabIndex = 16
        Me.txtUmTerco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDecimoTerceiro
        '
        Me.lblDecimoTerceiro.AutoSize = True
        Me.lblDecimoTerceiro.Location = New System.Drawing.Point(275, 161)
        Me.lblDecimoTerceiro.Name = "lblDecimoTerceiro"
        Me.lblDecimoTerceiro.Text = "13º salário:"
        Me.lblDecimoTerceiro.TabIndex = 17
        '
        'txtDecimoTerceiro
        '
        Me.txtDecimoTerceiro.Location = New System.Drawing.Point(395, 158)
        Me.txtDecimoTerceiro.Name = "txtDecimoTerceiro"
        Me.txtDecimoTerceiro.Size = New System.Drawing.Size(110, 23)
        Me.txtDecimoTerceiro.TabIndex = 18
        Me.txtDecimoTerceiro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInss
        '
        Me.lblInss.AutoSize = True
        Me.lblInss.Location = New System.Drawing.Point(20, 191)
        Me.lblInss.Name = "lblInss"
        Me.lblInss.Text = "INSS:"
        Me.lblInss.TabIndex = 19
        '
        'txtInss
        '
        Me.txtInss.Location = New System.Drawing.Point(140, 188)
        Me.txtInss.Name = "txtInss"
        Me.txtInss.Size = New System.Drawing.Size(110, 23)
        Me.txtInss.TabIndex = 20
        Me.txtInss.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFgts
        '
        Me.lblFgts.AutoSize = True
        Me.lblFgts.Location = New System.Drawing.Point(275, 191)
        Me.lblFgts.Name = "lblFgts"
        Me.lblFgts.Text = "FGTS:"
        Me.lblFgts.TabIndex = 21
        '
        'txtFgts
        '
        Me.txtFgts.Location = New System.Drawing.Point(395, 188)
        Me.txtFgts.Name = "txtFgts"
        Me.txtFgts.Size = New System.Drawing.Size(110, 23)
        Me.txtFgts.TabIndex = 22
        Me.txtFgts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblConvMedico
        '
        Me.lblConvMedico.AutoSize = True
        Me.lblConvMedico.Location = New System.Drawing.Point(20, 221)
        Me.lblConvMedico.Name = "lblConvMedico"
        Me.lblConvMedico.Text = "Convênio médico:"
        Me.lblConvMedico.TabIndex = 23
        '
        'txtConvMedico
        '
        Me.txtConvMedico.Location = New System.Drawing.Point(140, 218)
        Me.txtConvMedico.Name = "txtConvMedico"
        Me.txtConvMedico.Size = New System.Drawing.Size(110, 23)
        Me.txtConvMedico.TabIndex = 24
        Me.txtConvMedico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblConvOdonto
        '
        Me.lblConvOdonto.AutoSize = True
        Me.lblConvOdonto.Location = New System.Drawing.Point(275, 221)
        Me.lblConvOdonto.Name = "lblConvOdonto"
        Me.lblConvOdonto.Text = "Convênio odonto.:"
        Me.lblConvOdonto.TabIndex = 25
        '
        'txtConvOdonto
        '
        Me.txtConvOdonto.Location = New System.Drawing.Point(395, 218)
        Me.txtConvOdonto.Name = "txtConvOdonto"
        Me.txtConvOdonto.Size = New System.Drawing.Size(110, 23)
        Me.txtConvOdonto.TabIndex = 26
        Me.txtConvOdonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSeguroVida
        '
        Me.lblSeguroVida.AutoSize = True
        Me.lblSeguroVida.Location = New System.Drawing.Point(20, 251)
        Me.lblSeguroVida.Name = "lblSeguroVida"
        Me.lblSeguroVida.Text = "Seguro de vida:"
        Me.lblSeguroVida.TabIndex = 27
        '
        'txtSeguroVida
        '
        Me.txtSeguroVida.Location = New System.Drawing.Point(140, 248)
        Me.txtSeguroVida.Name = "txtSeguroVida"
        Me.txtSeguroVida.Size = New System.Drawing.Size(110, 23)
        Me.txtSeguroVida.TabIndex = 28
        Me.txtSeguroVida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblValeAlimentacao
        '
        Me.lblValeAlimentacao.AutoSize = True
        Me.lblValeAlimentacao.Location = New System.Drawing.Point(275, 251)
        Me.lblValeAlimentacao.Name = "lblValeAlimentacao"
        Me.lblValeAlimentacao.Text = "Vale alimentação:"
        Me.lblValeAlimentacao.TabIndex = 29
        '
        'txtValeAlimentacao
        '
        Me.txtValeAlimentacao.Location = New System.Drawing.Point(395, 248)
        Me.txtValeAlimentacao.Name = "txtValeAlimentacao"
        Me.txtValeAlimentacao.Size = New System.Drawing.Size(110, 23)
        Me.txtValeAlimentacao.TabIndex = 30
        Me.txtValeAlimentacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHorasMes
        '
        Me.lblHorasMes.AutoSize = True
        Me.lblHorasMes.Location = New System.Drawing.Point(20, 281)
        Me.lblHorasMes.Name = "lblHorasMes"
        Me.lblHorasMes.Text = "Horas no mês:"
        Me.lblHorasMes.TabIndex = 31
        '
        'txtHorasMes
        '
        Me.txtHorasMes.Location = New System.Drawing.Point(140, 278)
        Me.txtHorasMes.Name = "txtHorasMes"
        Me.txtHorasMes.Size = New System.Drawing.Size(110, 23)
        Me.txtHorasMes.TabIndex = 32
        Me.txtHorasMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmMovimentoSalario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 353)
        Me.Controls.Add(Me.txtCodigoPrincipal)
        Me.Controls.Add(Me.lblMesAno)
        Me.Controls.Add(Me.dtpMesAno)
        Me.Controls.Add(Me.lblColaborador)
        Me.Controls.Add(Me.txtCodigoColaborador)
        Me.Controls.Add(Me.btLocalizarColaborador)
        Me.Controls.Add(Me.txtNomeColaborador)
        Me.Controls.Add(Me.lblSalarioVantagens)
        Me.Controls.Add(Me.txtSalarioVantagens)
        Me.Controls.Add(Me.lblFerias)
        Me.Controls.Add(Me.txtFerias)
        Me.Controls.Add(Me.lblUmTerco)
        Me.Controls.Add(Me.txtUmTerco)
        Me.Controls.Add(Me.lblDecimoTerceiro)
        Me.Controls.Add(Me.txtDecimoTerceiro)
        Me.Controls.Add(Me.lblInss)
        Me.Controls.Add(Me.txtInss)
        Me.Controls.Add(Me.lblFgts)
        Me.Controls.Add(Me.txtFgts)
        Me.Controls.Add(Me.lblConvMedico)
        Me.Controls.Add(Me.txtConvMedico)
        Me.Controls.Add(Me.lblConvOdonto)
        Me.Controls.Add(Me.txtConvOdonto)
        Me.Controls.Add(Me.lblSeguroVida)
        Me.Controls.Add(Me.txtSeguroVida)
        Me.Controls.Add(Me.lblValeAlimentacao)
        Me.Controls.Add(Me.txtValeAlimentacao)
        Me.Controls.Add(Me.lblHorasMes)
        Me.Controls.Add(Me.txtHorasMes)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmMovimentoSalario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Movimentação Salarial"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btPesquisar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtCodigoPrincipal As TextBox
    Friend WithEvents lblMesAno As System.Windows.Forms.Label
    Friend WithEvents dtpMesAno As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblColaborador As System.Windows.Forms.Label
    Friend WithEvents txtCodigoColaborador As System.Windows.Forms.TextBox
    Friend WithEvents btLocalizarColaborador As System.Windows.Forms.Button
    Friend WithEvents txtNomeColaborador As System.Windows.Forms.TextBox
    Friend WithEvents lblSalarioVantagens As System.Windows.Forms.Label
    Friend WithEvents txtSalarioVantagens As System.Windows.Forms.TextBox
    Friend WithEvents lblFerias As System.Windows.Forms.Label
    Friend WithEvents txtFerias As System.Windows.Forms.TextBox
    Friend WithEvents lblUmTerco As System.Windows.Forms.Label
    Friend WithEvents txtUmTerco As System.Windows.Forms.TextBox
    Friend WithEvents lblDecimoTerceiro As System.Windows.Forms.Label
    Friend WithEvents txtDecimoTerceiro As System.Windows.Forms.TextBox
    Friend WithEvents lblInss As System.Windows.Forms.Label
    Friend WithEvents txtInss As System.Windows.Forms.TextBox
    Friend WithEvents lblFgts As System.Windows.Forms.Label
    Friend WithEvents txtFgts As System.Windows.Forms.TextBox
    Friend WithEvents lblConvMedico As System.Windows.Forms.Label
    Friend WithEvents txtConvMedico As System.Windows.Forms.TextBox
    Friend WithEvents lblConvOdonto As System.Windows.Forms.Label
    Friend WithEvents txtConvOdonto As System.Windows.Forms.TextBox
    Friend WithEvents lblSeguroVida As System.Windows.Forms.Label
    Friend WithEvents txtSeguroVida As System.Windows.Forms.TextBox
    Friend WithEvents lblValeAlimentacao As System.Windows.Forms.Label
    Friend WithEvents txtValeAlimentacao As System.Windows.Forms.TextBox
    Friend WithEvents lblHorasMes As System.Windows.Forms.Label
    Friend WithEvents txtHorasMes As System.Windows.Forms.TextBox
End Class
