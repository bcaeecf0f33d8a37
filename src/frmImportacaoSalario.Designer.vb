<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportacaoSalario
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New ToolStripEx()
        Me.btImportar = New System.Windows.Forms.ToolStripButton()
        Me.btFechar = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtArquivo = New System.Windows.Forms.TextBox()
        Me.btArquivo = New System.Windows.Forms.Button()
        Me.lvSalarios = New System.Windows.Forms.ListView()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btImportar, Me.btFechar})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(620, 54)
        Me.btImportar.Image = My.Resources.Resources.link_icon_excel_16x16
        Me.btImportar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btImportar.Name = "btImportar"
        Me.btImportar.Text = "&Importar"
        Me.btImportar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btFechar.Image = My.Resources.Resources.home
        Me.btFechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btFechar.Name = "btFechar"
        Me.btFechar.Text = "&Fechar"
        Me.btFechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Arquivo:"
        Me.txtArquivo.Location = New System.Drawing.Point(85, 65)
        Me.txtArquivo.Name = "txtArquivo"
        Me.txtArquivo.Size = New System.Drawing.Size(490, 23)
        Me.txtArquivo.TabIndex = 1
        Me.btArquivo.Location = New System.Drawing.Point(580, 64)
        Me.btArquivo.Name = "btArquivo"
        Me.btArquivo.Size = New System.Drawing.Size(25, 25)
        Me.btArquivo.TabIndex = 2
        Me.btArquivo.Image = My.Resources.Resources.search1
        Me.lvSalarios.Location = New System.Drawing.Point(12, 97)
        Me.lvSalarios.Name = "lvSalarios"
        Me.lvSalarios.Size = New System.Drawing.Size(596, 290)
        Me.lvSalarios.TabIndex = 3
        Me.lvSalarios.FullRowSelect = True
        Me.lvSalarios.HideSelection = False
        Me.lvSalarios.MultiSelect = False
        Me.lvSalarios.View = System.Windows.Forms.View.Details
        Me.lvSalarios.Columns.Add("Código", 60)
        Me.lvSalarios.Columns.Add("Mês/Ano", 70)
        Me.lvSalarios.Columns.Add("Colaborador", 270)
        Me.lvSalarios.Columns.Add("Horas Mês", 85, System.Windows.Forms.HorizontalAlignment.Right)
        Me.lvSalarios.Columns.Add("Custo Hora", 85, System.Windows.Forms.HorizontalAlignment.Right)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 400)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtArquivo)
        Me.Controls.Add(Me.btArquivo)
        Me.Controls.Add(Me.lvSalarios)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmImportacaoSalario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importação de Salários"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As ToolStripEx
    Friend WithEvents btImportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtArquivo As System.Windows.Forms.TextBox
    Friend WithEvents btArquivo As System.Windows.Forms.Button
    Friend WithEvents lvSalarios As System.Windows.Forms.ListView
End Class
