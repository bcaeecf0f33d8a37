<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroColaborador
    Inherits frmCadastroBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodigoEmpresa = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCpf = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRg = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSetor = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtProfissao = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtpValidade = New System.Windows.Forms.DateTimePicker()
        Me.chkAtivo = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Cód. empresa:"
        '
        'txtCodigoEmpresa
        '
        Me.txtCodigoEmpresa.Location = New System.Drawing.Point(110, 51)
        Me.txtCodigoEmpresa.Name = "txtCodigoEmpresa"
        Me.txtCodigoEmpresa.Size = New System.Drawing.Size(100, 23)
        Me.txtCodigoEmpresa.TabIndex = 3
        Me.txtCodigoEmpresa.Tag = "id_empresa"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(73, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Nome:"
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(110, 80)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(282, 23)
        Me.txtNome.TabIndex = 5
        Me.txtNome.Tag = "nome"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(80, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "CPF:"
        '
        'txtCpf
        '
        Me.txtCpf.Location = New System.Drawing.Point(110, 109)
        Me.txtCpf.Name = "txtCpf"
        Me.txtCpf.Size = New System.Drawing.Size(120, 23)
        Me.txtCpf.TabIndex = 7
        Me.txtCpf.Tag = "cpf"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(86, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "RG:"
        '
        'txtRg
        '
        Me.txtRg.Location = New System.Drawing.Point(110, 138)
        Me.txtRg.Name = "txtRg"
        Me.txtRg.Size = New System.Drawing.Size(120, 23)
        Me.txtRg.TabIndex = 9
        Me.txtRg.Tag = "rg"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(67, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Setor:"
        '
        'txtSetor
        '
        Me.txtSetor.Location = New System.Drawing.Point(110, 167)
        Me.txtSetor.Name = "txtSetor"
        Me.txtSetor.Size = New System.Drawing.Size(282, 23)
        Me.txtSetor.TabIndex = 11
        Me.txtSetor.Tag = "descricao_setor"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(42, 199)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Profissão:"
        '
        'txtProfissao
        '
        Me.txtProfissao.Location = New System.Drawing.Point(110, 196)
        Me.txtProfissao.Name = "txtProfissao"
        Me.txtProfissao.Size = New System.Drawing.Size(282, 23)
        Me.txtProfissao.TabIndex = 13
        Me.txtProfissao.Tag = "profissao"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Validade CNH:"
        '
        'dtpValidade
        '
        Me.dtpValidade.Location = New System.Drawing.Point(110, 225)
        Me.dtpValidade.Name = "dtpValidade"
        Me.dtpValidade.Size = New System.Drawing.Size(100, 23)
        Me.dtpValidade.TabIndex = 15
        Me.dtpValidade.Tag = "data_validade"
        Me.dtpValidade.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'chkAtivo
        '
        Me.chkAtivo.Location = New System.Drawing.Point(110, 254)
        Me.chkAtivo.Name = "chkAtivo"
        Me.chkAtivo.Size = New System.Drawing.Size(100, 23)
        Me.chkAtivo.TabIndex = 16
        Me.chkAtivo.Tag = "ativo"
        Me.chkAtivo.Text = "Ativo"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtCodigoEmpresa)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtNome)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtCpf)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtRg)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtSetor)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtProfissao)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.dtpValidade)
        Me.GroupBox1.Controls.Add(Me.chkAtivo)
        Me.GroupBox1.Size = New System.Drawing.Size(410, 316)
        '
        'frmCadastroColaborador
        '
        Me.ClientSize = New System.Drawing.Size(434, 385)
        Me.Name = "frmCadastroColaborador"
        Me.Text = "Cadastro de Colaboradores"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCpf As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRg As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSetor As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtProfissao As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtpValidade As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkAtivo As System.Windows.Forms.CheckBox
End Class
