<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroVeiculo
    Inherits frmCadastroBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPlaca = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbMarca = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtModelo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAno = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtIndicativo = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtKm = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCapacidade = New System.Windows.Forms.TextBox()
        Me.chkMunck = New System.Windows.Forms.CheckBox()
        Me.chkAtivo = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Descrição:"
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(110, 51)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(282, 23)
        Me.txtDescricao.TabIndex = 3
        Me.txtDescricao.Tag = "descricao"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(67, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Placa:"
        '
        'txtPlaca
        '
        Me.txtPlaca.Location = New System.Drawing.Point(110, 80)
        Me.txtPlaca.Name = "txtPlaca"
        Me.txtPlaca.Size = New System.Drawing.Size(100, 23)
        Me.txtPlaca.TabIndex = 5
        Me.txtPlaca.Tag = "placa"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(67, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Marca:"
        '
        'cmbMarca
        '
        Me.cmbMarca.Location = New System.Drawing.Point(110, 109)
        Me.cmbMarca.Name = "cmbMarca"
        Me.cmbMarca.Size = New System.Drawing.Size(282, 23)
        Me.cmbMarca.TabIndex = 7
        Me.cmbMarca.Tag = "descricao_marca"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(61, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Modelo:"
        '
        'txtModelo
        '
        Me.txtModelo.Location = New System.Drawing.Point(110, 138)
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Size = New System.Drawing.Size(282, 23)
        Me.txtModelo.TabIndex = 9
        Me.txtModelo.Tag = "modelo"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(80, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Ano:"
        '
        'txtAno
        '
        Me.txtAno.Location = New System.Drawing.Point(110, 167)
        Me.txtAno.Name = "txtAno"
        Me.txtAno.Size = New System.Drawing.Size(60, 23)
        Me.txtAno.TabIndex = 11
        Me.txtAno.Tag = "ano"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(36, 199)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Indicativo:"
        '
        'txtIndicativo
        '
        Me.txtIndicativo.Location = New System.Drawing.Point(110, 196)
        Me.txtIndicativo.Name = "txtIndicativo"
        Me.txtIndicativo.Size = New System.Drawing.Size(100, 23)
        Me.txtIndicativo.TabIndex = 13
        Me.txtIndicativo.Tag = "indicativo"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(86, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Km:"
        '
        'txtKm
        '
        Me.txtKm.Location = New System.Drawing.Point(110, 225)
        Me.txtKm.Name = "txtKm"
        Me.txtKm.Size = New System.Drawing.Size(100, 23)
        Me.txtKm.TabIndex = 15
        Me.txtKm.Tag = "km"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(36, 257)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Capacidade:"
        '
        'txtCapacidade
        '
        Me.txtCapacidade.Location = New System.Drawing.Point(110, 254)
        Me.txtCapacidade.Name = "txtCapacidade"
        Me.txtCapacidade.Size = New System.Drawing.Size(60, 23)
        Me.txtCapacidade.TabIndex = 17
        Me.txtCapacidade.Tag = "capacidade"
        '
        'chkMunck
        '
        Me.chkMunck.Location = New System.Drawing.Point(110, 283)
        Me.chkMunck.Name = "chkMunck"
        Me.chkMunck.Size = New System.Drawing.Size(100, 23)
        Me.chkMunck.TabIndex = 18
        Me.chkMunck.Tag = "munck"
        Me.chkMunck.Text = "Munck"
        '
        'chkAtivo
        '
        Me.chkAtivo.Location = New System.Drawing.Point(110, 312)
        Me.chkAtivo.Name = "chkAtivo"
        Me.chkAtivo.Size = New System.Drawing.Size(100, 23)
        Me.chkAtivo.TabIndex = 19
        Me.chkAtivo.Tag = "ativo"
        Me.chkAtivo.Text = "Ativo"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtDescricao)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtPlaca)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmbMarca)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtModelo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtAno)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtIndicativo)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtKm)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtCapacidade)
        Me.GroupBox1.Controls.Add(Me.chkMunck)
        Me.GroupBox1.Controls.Add(Me.chkAtivo)
        Me.GroupBox1.Size = New System.Drawing.Size(410, 374)
        '
        'frmCadastroVeiculo
        '
        Me.ClientSize = New System.Drawing.Size(434, 443)
        Me.Name = "frmCadastroVeiculo"
        Me.Text = "Cadastro de Veículos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPlaca As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbMarca As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtModelo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAno As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtIndicativo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtKm As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCapacidade As System.Windows.Forms.TextBox
    Friend WithEvents chkMunck As System.Windows.Forms.CheckBox
    Friend WithEvents chkAtivo As System.Windows.Forms.CheckBox
End Class
