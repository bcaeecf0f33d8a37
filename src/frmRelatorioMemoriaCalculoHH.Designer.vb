<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelatorioMemoriaCalculoHH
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRelatorioMemoriaCalculoHH))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbOrdemImpressao = New System.Windows.Forms.ComboBox()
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
        Me.cmbMesAno = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pgb = New System.Windows.Forms.ProgressBar()
        Me.chkAcoc = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btImprimir, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(595, 54)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btImprimir
        '
        Me.btImprimir.Image = Global.Veiculos.My.Resources.Resources.printer1
        Me.btImprimir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btImprimir.Name = "btImprimir"
        Me.btImprimir.Size = New System.Drawing.Size(57, 51)
        Me.btImprimir.Text = "&Imprimir"
        Me.btImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = Global.Veiculos.My.Resources.Resources.home
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(46, 51)
        Me.ToolStripButton1.Text = "&Fechar"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkAcoc)
        Me.GroupBox1.Controls.Add(Me.cmbOrdemImpressao)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.cmbMesAno)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(567, 149)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opções"
        '
        'cmbOrdemImpressao
        '
        Me.cmbOrdemImpressao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdemImpressao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOrdemImpressao.FormattingEnabled = True
        Me.cmbOrdemImpressao.Items.AddRange(New Object() {"0 - Consolidado", "1 - Por Tipo Ordem"})
        Me.cmbOrdemImpressao.Location = New System.Drawing.Point(308, 22)
        Me.cmbOrdemImpressao.Name = "cmbOrdemImpressao"
        Me.cmbOrdemImpressao.Size = New System.Drawing.Size(141, 23)
        Me.cmbOrdemImpressao.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(182, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Ordem de Impressão:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtSubOrdem)
        Me.GroupBox3.Controls.Add(Me.txtDescricaoOrdem)
        Me.GroupBox3.Controls.Add(Me.btLimparOrdem)
        Me.GroupBox3.Controls.Add(Me.btLocalizarOrdem)
        Me.GroupBox3.Controls.Add(Me.txtOrdem)
        Me.GroupBox3.Controls.Add(Me.txtCodigoOrdem)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(21, 51)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.GroupBox3.Size = New System.Drawing.Size(533, 84)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ordem"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(38, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 15)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Descrição:"
        '
        'txtSubOrdem
        '
        Me.txtSubOrdem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubOrdem.Location = New System.Drawing.Point(320, 22)
        Me.txtSubOrdem.MaxLength = 150
        Me.txtSubOrdem.Name = "txtSubOrdem"
        Me.txtSubOrdem.ReadOnly = True
        Me.txtSubOrdem.Size = New System.Drawing.Size(205, 23)
        Me.txtSubOrdem.TabIndex = 5
        '
        'txtDescricaoOrdem
        '
        Me.txtDescricaoOrdem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoOrdem.Location = New System.Drawing.Point(105, 51)
        Me.txtDescricaoOrdem.MaxLength = 150
        Me.txtDescricaoOrdem.Name = "txtDescricaoOrdem"
        Me.txtDescricaoOrdem.ReadOnly = True
        Me.txtDescricaoOrdem.Size = New System.Drawing.Size(420, 23)
        Me.txtDescricaoOrdem.TabIndex = 7
        '
        'btLimparOrdem
        '
        Me.btLimparOrdem.Image = CType(resources.GetObject("btLimparOrdem.Image"), System.Drawing.Image)
        Me.btLimparOrdem.Location = New System.Drawing.Point(184, 22)
        Me.btLimparOrdem.Name = "btLimparOrdem"
        Me.btLimparOrdem.Size = New System.Drawing.Size(24, 24)
        Me.btLimparOrdem.TabIndex = 3
        Me.btLimparOrdem.UseVisualStyleBackColor = True
        '
        'btLocalizarOrdem
        '
        Me.btLocalizarOrdem.Image = CType(resources.GetObject("btLocalizarOrdem.Image"), System.Drawing.Image)
        Me.btLocalizarOrdem.Location = New System.Drawing.Point(161, 22)
        Me.btLocalizarOrdem.Name = "btLocalizarOrdem"
        Me.btLocalizarOrdem.Size = New System.Drawing.Size(24, 24)
        Me.btLocalizarOrdem.TabIndex = 2
        Me.btLocalizarOrdem.UseVisualStyleBackColor = True
        '
        'txtOrdem
        '
        Me.txtOrdem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrdem.Location = New System.Drawing.Point(214, 22)
        Me.txtOrdem.MaxLength = 150
        Me.txtOrdem.Name = "txtOrdem"
        Me.txtOrdem.ReadOnly = True
        Me.txtOrdem.Size = New System.Drawing.Size(100, 23)
        Me.txtOrdem.TabIndex = 4
        '
        'txtCodigoOrdem
        '
        Me.txtCodigoOrdem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoOrdem.Location = New System.Drawing.Point(105, 22)
        Me.txtCodigoOrdem.Name = "txtCodigoOrdem"
        Me.txtCodigoOrdem.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoOrdem.TabIndex = 1
        Me.txtCodigoOrdem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(50, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Código:"
        '
        'cmbMesAno
        '
        Me.cmbMesAno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMesAno.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMesAno.FormattingEnabled = True
        Me.cmbMesAno.Location = New System.Drawing.Point(83, 22)
        Me.cmbMesAno.Name = "cmbMesAno"
        Me.cmbMesAno.Size = New System.Drawing.Size(93, 23)
        Me.cmbMesAno.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Mês/Ano:"
        '
        'pgb
        '
        Me.pgb.Location = New System.Drawing.Point(12, 212)
        Me.pgb.Name = "pgb"
        Me.pgb.Size = New System.Drawing.Size(567, 23)
        Me.pgb.TabIndex = 3
        '
        'chkAcoc
        '
        Me.chkAcoc.AutoSize = True
        Me.chkAcoc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAcoc.Location = New System.Drawing.Point(455, 24)
        Me.chkAcoc.Name = "chkAcoc"
        Me.chkAcoc.Size = New System.Drawing.Size(108, 19)
        Me.chkAcoc.TabIndex = 6
        Me.chkAcoc.Text = "Imprimir ACOC"
        Me.chkAcoc.UseVisualStyleBackColor = True
        '
        'frmRelatorioMemoriaCalculoHH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 244)
        Me.Controls.Add(Me.pgb)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmRelatorioMemoriaCalculoHH"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório Memória de Cálculo: Homem Hora"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMesAno As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSubOrdem As System.Windows.Forms.TextBox
    Friend WithEvents txtDescricaoOrdem As System.Windows.Forms.TextBox
    Friend WithEvents btLimparOrdem As System.Windows.Forms.Button
    Friend WithEvents btLocalizarOrdem As System.Windows.Forms.Button
    Friend WithEvents txtOrdem As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoOrdem As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pgb As System.Windows.Forms.ProgressBar
    Friend WithEvents cmbOrdemImpressao As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkAcoc As System.Windows.Forms.CheckBox
End Class
