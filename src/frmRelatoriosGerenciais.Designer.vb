<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelatoriosGerenciais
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkDemonstrativoCustos = New System.Windows.Forms.CheckBox
        Me.chkDemonstrativoCustosTransporte = New System.Windows.Forms.CheckBox
        Me.chkMemoriaCalculoHomemHora = New System.Windows.Forms.CheckBox
        Me.chkMemoriaCalculoRsKm = New System.Windows.Forms.CheckBox
        Me.ToolStrip1 = New Veiculos.ToolStripEx
        Me.btImprimir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btFechar = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkMemoriaCalculoRsKm)
        Me.GroupBox1.Controls.Add(Me.chkMemoriaCalculoHomemHora)
        Me.GroupBox1.Controls.Add(Me.chkDemonstrativoCustosTransporte)
        Me.GroupBox1.Controls.Add(Me.chkDemonstrativoCustos)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.GroupBox1.Size = New System.Drawing.Size(320, 142)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Relatórios"
        '
        'chkDemonstrativoCustos
        '
        Me.chkDemonstrativoCustos.AutoSize = True
        Me.chkDemonstrativoCustos.Checked = True
        Me.chkDemonstrativoCustos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDemonstrativoCustos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDemonstrativoCustos.Location = New System.Drawing.Point(18, 24)
        Me.chkDemonstrativoCustos.Name = "chkDemonstrativoCustos"
        Me.chkDemonstrativoCustos.Size = New System.Drawing.Size(159, 19)
        Me.chkDemonstrativoCustos.TabIndex = 0
        Me.chkDemonstrativoCustos.Text = "Demonstrativo de Custos"
        Me.chkDemonstrativoCustos.UseVisualStyleBackColor = True
        '
        'chkDemonstrativoCustosTransporte
        '
        Me.chkDemonstrativoCustosTransporte.AutoSize = True
        Me.chkDemonstrativoCustosTransporte.Checked = True
        Me.chkDemonstrativoCustosTransporte.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDemonstrativoCustosTransporte.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDemonstrativoCustosTransporte.Location = New System.Drawing.Point(18, 53)
        Me.chkDemonstrativoCustosTransporte.Name = "chkDemonstrativoCustosTransporte"
        Me.chkDemonstrativoCustosTransporte.Size = New System.Drawing.Size(235, 19)
        Me.chkDemonstrativoCustosTransporte.TabIndex = 1
        Me.chkDemonstrativoCustosTransporte.Text = "Demonstrativo de Custos de Transporte"
        Me.chkDemonstrativoCustosTransporte.UseVisualStyleBackColor = True
        '
        'chkMemoriaCalculoHomemHora
        '
        Me.chkMemoriaCalculoHomemHora.AutoSize = True
        Me.chkMemoriaCalculoHomemHora.Checked = True
        Me.chkMemoriaCalculoHomemHora.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMemoriaCalculoHomemHora.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMemoriaCalculoHomemHora.Location = New System.Drawing.Point(18, 82)
        Me.chkMemoriaCalculoHomemHora.Name = "chkMemoriaCalculoHomemHora"
        Me.chkMemoriaCalculoHomemHora.Size = New System.Drawing.Size(219, 19)
        Me.chkMemoriaCalculoHomemHora.TabIndex = 2
        Me.chkMemoriaCalculoHomemHora.Text = "Memória de Cálculo - Homem/Hora"
        Me.chkMemoriaCalculoHomemHora.UseVisualStyleBackColor = True
        '
        'chkMemoriaCalculoRsKm
        '
        Me.chkMemoriaCalculoRsKm.AutoSize = True
        Me.chkMemoriaCalculoRsKm.Checked = True
        Me.chkMemoriaCalculoRsKm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMemoriaCalculoRsKm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMemoriaCalculoRsKm.Location = New System.Drawing.Point(18, 111)
        Me.chkMemoriaCalculoRsKm.Name = "chkMemoriaCalculoRsKm"
        Me.chkMemoriaCalculoRsKm.Size = New System.Drawing.Size(180, 19)
        Me.chkMemoriaCalculoRsKm.TabIndex = 3
        Me.chkMemoriaCalculoRsKm.Text = "Memória de Cálculo - R$/Km"
        Me.chkMemoriaCalculoRsKm.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btImprimir, Me.ToolStripSeparator1, Me.btFechar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(344, 54)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btImprimir
        '
        Me.btImprimir.Image = My.Resources.Resources.printer1
        Me.btImprimir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btImprimir.Name = "btImprimir"
        Me.btImprimir.Size = New System.Drawing.Size(57, 51)
        Me.btImprimir.Text = "&Imprimir"
        Me.btImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 54)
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
        'frmRelatoriosGerenciais
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 211)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmRelatoriosGerenciais"
        Me.Text = "Relatórios Gerenciais"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As Veiculos.ToolStripEx
    Friend WithEvents btImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMemoriaCalculoRsKm As System.Windows.Forms.CheckBox
    Friend WithEvents chkMemoriaCalculoHomemHora As System.Windows.Forms.CheckBox
    Friend WithEvents chkDemonstrativoCustosTransporte As System.Windows.Forms.CheckBox
    Friend WithEvents chkDemonstrativoCustos As System.Windows.Forms.CheckBox
End Class
