<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovtoColaborador
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMovtoColaborador))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btLimparColaborador = New System.Windows.Forms.Button()
        Me.txtQuantidadeHoras = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btLocalizarColaborador = New System.Windows.Forms.Button()
        Me.txtDescricaoColaborador = New System.Windows.Forms.TextBox()
        Me.txtCodigoColaborador = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbTipoOrdem = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btAtualizarTipoMovto = New System.Windows.Forms.Button()
        Me.cmbTipoMovto = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpDataLancamento = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSubOrdem = New System.Windows.Forms.TextBox()
        Me.txtDescricaoOrdem = New System.Windows.Forms.TextBox()
        Me.btLimparOrdem = New System.Windows.Forms.Button()
        Me.btLocalizarOrdem = New System.Windows.Forms.Button()
        Me.txtOrdem = New System.Windows.Forms.TextBox()
        Me.txtCodigoOrdem = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCodigoColaboradorPrincipal = New System.Windows.Forms.TextBox()
        Me.txtCodigoPrincipal = New System.Windows.Forms.TextBox()
        Me.txtCodigoOrdemPrincipal = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.labelStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtHoraInicio = New System.Windows.Forms.MaskedTextBox()
        Me.txtHoraFim = New System.Windows.Forms.MaskedTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btHoraInicio = New System.Windows.Forms.Button()
        Me.btHoraFim = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New Veiculos.ToolStripEx()
        Me.btNovo = New System.Windows.Forms.ToolStripButton()
        Me.btSalvar = New System.Windows.Forms.ToolStripButton()
        Me.btExcluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btPesquisar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btFechar = New System.Windows.Forms.ToolStripButton()
        Me.btAtualizaQtdeHoras = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btAtualizaQtdeHoras)
        Me.GroupBox2.Controls.Add(Me.btHoraFim)
        Me.GroupBox2.Controls.Add(Me.btHoraInicio)
        Me.GroupBox2.Controls.Add(Me.txtHoraFim)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtHoraInicio)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.btLimparColaborador)
        Me.GroupBox2.Controls.Add(Me.txtQuantidadeHoras)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.btLocalizarColaborador)
        Me.GroupBox2.Controls.Add(Me.txtDescricaoColaborador)
        Me.GroupBox2.Controls.Add(Me.txtCodigoColaborador)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 147)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.GroupBox2.Size = New System.Drawing.Size(670, 84)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Colaborador"
        '
        'btLimparColaborador
        '
        Me.btLimparColaborador.Image = CType(resources.GetObject("btLimparColaborador.Image"), System.Drawing.Image)
        Me.btLimparColaborador.Location = New System.Drawing.Point(193, 21)
        Me.btLimparColaborador.Name = "btLimparColaborador"
        Me.btLimparColaborador.Size = New System.Drawing.Size(25, 25)
        Me.btLimparColaborador.TabIndex = 3
        Me.btLimparColaborador.TabStop = False
        Me.btLimparColaborador.UseVisualStyleBackColor = True
        '
        'txtQuantidadeHoras
        '
        Me.txtQuantidadeHoras.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQuantidadeHoras.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidadeHoras.Location = New System.Drawing.Point(572, 51)
        Me.txtQuantidadeHoras.Name = "txtQuantidadeHoras"
        Me.txtQuantidadeHoras.Size = New System.Drawing.Size(50, 23)
        Me.txtQuantidadeHoras.TabIndex = 0
        Me.txtQuantidadeHoras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(444, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 15)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Quantidade de Horas:"
        '
        'btLocalizarColaborador
        '
        Me.btLocalizarColaborador.Image = CType(resources.GetObject("btLocalizarColaborador.Image"), System.Drawing.Image)
        Me.btLocalizarColaborador.Location = New System.Drawing.Point(169, 21)
        Me.btLocalizarColaborador.Name = "btLocalizarColaborador"
        Me.btLocalizarColaborador.Size = New System.Drawing.Size(25, 25)
        Me.btLocalizarColaborador.TabIndex = 2
        Me.btLocalizarColaborador.TabStop = False
        Me.btLocalizarColaborador.UseVisualStyleBackColor = True
        '
        'txtDescricaoColaborador
        '
        Me.txtDescricaoColaborador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescricaoColaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoColaborador.Location = New System.Drawing.Point(224, 22)
        Me.txtDescricaoColaborador.MaxLength = 150
        Me.txtDescricaoColaborador.Name = "txtDescricaoColaborador"
        Me.txtDescricaoColaborador.ReadOnly = True
        Me.txtDescricaoColaborador.Size = New System.Drawing.Size(428, 23)
        Me.txtDescricaoColaborador.TabIndex = 4
        Me.txtDescricaoColaborador.TabStop = False
        '
        'txtCodigoColaborador
        '
        Me.txtCodigoColaborador.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoColaborador.Location = New System.Drawing.Point(113, 22)
        Me.txtCodigoColaborador.Name = "txtCodigoColaborador"
        Me.txtCodigoColaborador.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoColaborador.TabIndex = 1
        Me.txtCodigoColaborador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(58, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmbTipoOrdem)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.btAtualizarTipoMovto)
        Me.GroupBox1.Controls.Add(Me.cmbTipoMovto)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dtpDataLancamento)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.GroupBox1.Size = New System.Drawing.Size(670, 84)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informações da Movimentação"
        '
        'cmbTipoOrdem
        '
        Me.cmbTipoOrdem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoOrdem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoOrdem.FormattingEnabled = True
        Me.cmbTipoOrdem.Items.AddRange(New Object() {"ODI", "ODD", "ODS"})
        Me.cmbTipoOrdem.Location = New System.Drawing.Point(350, 22)
        Me.cmbTipoOrdem.Name = "cmbTipoOrdem"
        Me.cmbTipoOrdem.Size = New System.Drawing.Size(50, 23)
        Me.cmbTipoOrdem.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(310, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 15)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Tipo:"
        '
        'btAtualizarTipoMovto
        '
        Me.btAtualizarTipoMovto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btAtualizarTipoMovto.Image = My.Resources.Resources._22
        Me.btAtualizarTipoMovto.Location = New System.Drawing.Point(627, 50)
        Me.btAtualizarTipoMovto.Name = "btAtualizarTipoMovto"
        Me.btAtualizarTipoMovto.Size = New System.Drawing.Size(25, 25)
        Me.btAtualizarTipoMovto.TabIndex = 8
        Me.btAtualizarTipoMovto.UseVisualStyleBackColor = True
        '
        'cmbTipoMovto
        '
        Me.cmbTipoMovto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTipoMovto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoMovto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoMovto.FormattingEnabled = True
        Me.cmbTipoMovto.Location = New System.Drawing.Point(113, 51)
        Me.cmbTipoMovto.Name = "cmbTipoMovto"
        Me.cmbTipoMovto.Size = New System.Drawing.Size(508, 23)
        Me.cmbTipoMovto.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Tipo do Movto:"
        '
        'dtpDataLancamento
        '
        Me.dtpDataLancamento.CustomFormat = "dd/MM/yyyy"
        Me.dtpDataLancamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataLancamento.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDataLancamento.Location = New System.Drawing.Point(209, 22)
        Me.dtpDataLancamento.Name = "dtpDataLancamento"
        Me.dtpDataLancamento.Size = New System.Drawing.Size(95, 23)
        Me.dtpDataLancamento.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(169, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Data:"
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(113, 22)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(58, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Código:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtSubOrdem)
        Me.GroupBox3.Controls.Add(Me.txtDescricaoOrdem)
        Me.GroupBox3.Controls.Add(Me.btLimparOrdem)
        Me.GroupBox3.Controls.Add(Me.btLocalizarOrdem)
        Me.GroupBox3.Controls.Add(Me.txtOrdem)
        Me.GroupBox3.Controls.Add(Me.txtCodigoOrdem)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 237)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.GroupBox3.Size = New System.Drawing.Size(670, 84)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ordem"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(46, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 15)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Descrição:"
        '
        'txtSubOrdem
        '
        Me.txtSubOrdem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubOrdem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubOrdem.Location = New System.Drawing.Point(328, 22)
        Me.txtSubOrdem.MaxLength = 150
        Me.txtSubOrdem.Name = "txtSubOrdem"
        Me.txtSubOrdem.ReadOnly = True
        Me.txtSubOrdem.Size = New System.Drawing.Size(324, 23)
        Me.txtSubOrdem.TabIndex = 5
        Me.txtSubOrdem.TabStop = False
        '
        'txtDescricaoOrdem
        '
        Me.txtDescricaoOrdem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescricaoOrdem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoOrdem.Location = New System.Drawing.Point(113, 51)
        Me.txtDescricaoOrdem.MaxLength = 150
        Me.txtDescricaoOrdem.Name = "txtDescricaoOrdem"
        Me.txtDescricaoOrdem.ReadOnly = True
        Me.txtDescricaoOrdem.Size = New System.Drawing.Size(539, 23)
        Me.txtDescricaoOrdem.TabIndex = 7
        Me.txtDescricaoOrdem.TabStop = False
        '
        'btLimparOrdem
        '
        Me.btLimparOrdem.Image = CType(resources.GetObject("btLimparOrdem.Image"), System.Drawing.Image)
        Me.btLimparOrdem.Location = New System.Drawing.Point(193, 21)
        Me.btLimparOrdem.Name = "btLimparOrdem"
        Me.btLimparOrdem.Size = New System.Drawing.Size(25, 25)
        Me.btLimparOrdem.TabIndex = 3
        Me.btLimparOrdem.TabStop = False
        Me.btLimparOrdem.UseVisualStyleBackColor = True
        '
        'btLocalizarOrdem
        '
        Me.btLocalizarOrdem.Image = CType(resources.GetObject("btLocalizarOrdem.Image"), System.Drawing.Image)
        Me.btLocalizarOrdem.Location = New System.Drawing.Point(169, 21)
        Me.btLocalizarOrdem.Name = "btLocalizarOrdem"
        Me.btLocalizarOrdem.Size = New System.Drawing.Size(25, 25)
        Me.btLocalizarOrdem.TabIndex = 2
        Me.btLocalizarOrdem.TabStop = False
        Me.btLocalizarOrdem.UseVisualStyleBackColor = True
        '
        'txtOrdem
        '
        Me.txtOrdem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrdem.Location = New System.Drawing.Point(224, 22)
        Me.txtOrdem.MaxLength = 150
        Me.txtOrdem.Name = "txtOrdem"
        Me.txtOrdem.ReadOnly = True
        Me.txtOrdem.Size = New System.Drawing.Size(98, 23)
        Me.txtOrdem.TabIndex = 4
        Me.txtOrdem.TabStop = False
        '
        'txtCodigoOrdem
        '
        Me.txtCodigoOrdem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoOrdem.Location = New System.Drawing.Point(113, 22)
        Me.txtCodigoOrdem.Name = "txtCodigoOrdem"
        Me.txtCodigoOrdem.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoOrdem.TabIndex = 1
        Me.txtCodigoOrdem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(58, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Código:"
        '
        'txtCodigoColaboradorPrincipal
        '
        Me.txtCodigoColaboradorPrincipal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigoColaboradorPrincipal.Enabled = False
        Me.txtCodigoColaboradorPrincipal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoColaboradorPrincipal.Location = New System.Drawing.Point(576, 12)
        Me.txtCodigoColaboradorPrincipal.Name = "txtCodigoColaboradorPrincipal"
        Me.txtCodigoColaboradorPrincipal.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoColaboradorPrincipal.TabIndex = 5
        Me.txtCodigoColaboradorPrincipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCodigoPrincipal
        '
        Me.txtCodigoPrincipal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigoPrincipal.Enabled = False
        Me.txtCodigoPrincipal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoPrincipal.Location = New System.Drawing.Point(520, 12)
        Me.txtCodigoPrincipal.Name = "txtCodigoPrincipal"
        Me.txtCodigoPrincipal.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoPrincipal.TabIndex = 4
        Me.txtCodigoPrincipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCodigoOrdemPrincipal
        '
        Me.txtCodigoOrdemPrincipal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigoOrdemPrincipal.Enabled = False
        Me.txtCodigoOrdemPrincipal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoOrdemPrincipal.Location = New System.Drawing.Point(632, 12)
        Me.txtCodigoOrdemPrincipal.Name = "txtCodigoOrdemPrincipal"
        Me.txtCodigoOrdemPrincipal.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoOrdemPrincipal.TabIndex = 6
        Me.txtCodigoOrdemPrincipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.labelStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 324)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(694, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'labelStatus
        '
        Me.labelStatus.Name = "labelStatus"
        Me.labelStatus.Size = New System.Drawing.Size(0, 17)
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(39, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 15)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Hora Início:"
        '
        'txtHoraInicio
        '
        Me.txtHoraInicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraInicio.Location = New System.Drawing.Point(113, 51)
        Me.txtHoraInicio.Mask = "00:00"
        Me.txtHoraInicio.Name = "txtHoraInicio"
        Me.txtHoraInicio.Size = New System.Drawing.Size(50, 23)
        Me.txtHoraInicio.TabIndex = 6
        Me.txtHoraInicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHoraFim
        '
        Me.txtHoraFim.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraFim.Location = New System.Drawing.Point(275, 51)
        Me.txtHoraFim.Mask = "00:00"
        Me.txtHoraFim.Name = "txtHoraFim"
        Me.txtHoraFim.Size = New System.Drawing.Size(50, 23)
        Me.txtHoraFim.TabIndex = 9
        Me.txtHoraFim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(210, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 15)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Hora Fim:"
        '
        'btHoraInicio
        '
        Me.btHoraInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btHoraInicio.Image = My.Resources.Resources.clock
        Me.btHoraInicio.Location = New System.Drawing.Point(169, 50)
        Me.btHoraInicio.Name = "btHoraInicio"
        Me.btHoraInicio.Size = New System.Drawing.Size(25, 25)
        Me.btHoraInicio.TabIndex = 11
        Me.btHoraInicio.UseVisualStyleBackColor = True
        '
        'btHoraFim
        '
        Me.btHoraFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btHoraFim.Image = My.Resources.Resources.clock
        Me.btHoraFim.Location = New System.Drawing.Point(331, 50)
        Me.btHoraFim.Name = "btHoraFim"
        Me.btHoraFim.Size = New System.Drawing.Size(25, 25)
        Me.btHoraFim.TabIndex = 12
        Me.btHoraFim.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btNovo, Me.btSalvar, Me.btExcluir, Me.ToolStripSeparator1, Me.btPesquisar, Me.ToolStripSeparator2, Me.btFechar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(694, 54)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btNovo
        '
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
        Me.btExcluir.Image = My.Resources.Resources.remove
        Me.btExcluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btExcluir.Name = "btExcluir"
        Me.btExcluir.Size = New System.Drawing.Size(46, 51)
        Me.btExcluir.Text = "&Excluir"
        Me.btExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 54)
        '
        'btPesquisar
        '
        Me.btPesquisar.Image = My.Resources.Resources.search
        Me.btPesquisar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btPesquisar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btPesquisar.Name = "btPesquisar"
        Me.btPesquisar.Size = New System.Drawing.Size(61, 51)
        Me.btPesquisar.Text = "&Pesquisar"
        Me.btPesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 54)
        '
        'btFechar
        '
        Me.btFechar.Image = My.Resources.Resources.home
        Me.btFechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btFechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btFechar.Name = "btFechar"
        Me.btFechar.Size = New System.Drawing.Size(46, 51)
        Me.btFechar.Text = "&Fechar"
        Me.btFechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btAtualizaQtdeHoras
        '
        Me.btAtualizaQtdeHoras.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btAtualizaQtdeHoras.Image = My.Resources.Resources._22
        Me.btAtualizaQtdeHoras.Location = New System.Drawing.Point(628, 50)
        Me.btAtualizaQtdeHoras.Name = "btAtualizaQtdeHoras"
        Me.btAtualizaQtdeHoras.Size = New System.Drawing.Size(25, 25)
        Me.btAtualizaQtdeHoras.TabIndex = 13
        Me.btAtualizaQtdeHoras.UseVisualStyleBackColor = True
        '
        'frmMovtoColaborador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(694, 346)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.txtCodigoOrdemPrincipal)
        Me.Controls.Add(Me.txtCodigoColaboradorPrincipal)
        Me.Controls.Add(Me.txtCodigoPrincipal)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmMovtoColaborador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Movimentação de Colaboradores"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As Veiculos.ToolStripEx
    Friend WithEvents btNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btPesquisar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btLimparColaborador As System.Windows.Forms.Button
    Friend WithEvents btLocalizarColaborador As System.Windows.Forms.Button
    Friend WithEvents txtDescricaoColaborador As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoColaborador As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btAtualizarTipoMovto As System.Windows.Forms.Button
    Friend WithEvents txtQuantidadeHoras As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoMovto As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpDataLancamento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btLimparOrdem As System.Windows.Forms.Button
    Friend WithEvents btLocalizarOrdem As System.Windows.Forms.Button
    Friend WithEvents txtOrdem As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoOrdem As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoOrdem As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoColaboradorPrincipal As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoPrincipal As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoOrdemPrincipal As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSubOrdem As System.Windows.Forms.TextBox
    Friend WithEvents txtDescricaoOrdem As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents labelStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtHoraFim As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtHoraInicio As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btHoraFim As System.Windows.Forms.Button
    Friend WithEvents btHoraInicio As System.Windows.Forms.Button
    Friend WithEvents btAtualizaQtdeHoras As System.Windows.Forms.Button
End Class
