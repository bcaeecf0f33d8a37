<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroPermissaoMenu
    Inherits frmCadastroBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.lvMenus = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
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
        Me.txtDescricao.MaxLength = 150
        '
        'lvMenus
        '
        Me.lvMenus.CheckBoxes = True
        Me.lvMenus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvMenus.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvMenus.Location = New System.Drawing.Point(18, 80)
        Me.lvMenus.Name = "lvMenus"
        Me.lvMenus.Size = New System.Drawing.Size(374, 330)
        Me.lvMenus.TabIndex = 4
        Me.lvMenus.UseCompatibleStateImageBehavior = False
        Me.lvMenus.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Menus habilitados"
        Me.ColumnHeader1.Width = 350
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtDescricao)
        Me.GroupBox1.Controls.Add(Me.lvMenus)
        Me.GroupBox1.Size = New System.Drawing.Size(410, 431)
        '
        'frmCadastroPermissaoMenu
        '
        Me.ClientSize = New System.Drawing.Size(434, 500)
        Me.Name = "frmCadastroPermissaoMenu"
        Me.Text = "Perfil de Acesso"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents lvMenus As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
End Class
