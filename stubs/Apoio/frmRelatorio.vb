' Stand-in for the maker's shared forms library Apoio.UI: frmRelatorio, the report viewer. With no
' report renderer here, it shows the header subreport's text as the title and, under it, the report's
' data as a table (the main data, or a subreport's when the main report has none).

Imports CrystalDecisions.CrystalReports.Engine

Namespace Apoio.UI

    Public Class frmRelatorio
        Inherits Form

        Public cryRpt As ReportDocument
        Private ReadOnly lblTitulo As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
        Private ReadOnly grdDados As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public Sub New()
            ClientSize = New Size(900, 550)
            StartPosition = FormStartPosition.CenterScreen
            Controls.Add(grdDados)
            Controls.Add(lblTitulo)
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            Dim subs = cryRpt.Subreports.Lista
            ' The header is the subreport repCabecPadrao.rpt, or else the first one.
            Dim cabecalho = subs.FirstOrDefault(Function(s) s.Name = "repCabecPadrao.rpt")
            If cabecalho Is Nothing Then cabecalho = subs.FirstOrDefault()
            If cabecalho IsNot Nothing AndAlso cabecalho.Dados IsNot Nothing AndAlso cabecalho.Dados.Rows.Count > 0 Then
                lblTitulo.Text = String.Join(vbCrLf, cabecalho.Dados.Rows(0).ItemArray.OfType(Of String)().Where(Function(t) t <> ""))
            End If
            grdDados.DataSource = If(cryRpt.Dados, subs.Where(Function(s) s IsNot cabecalho AndAlso s.Dados IsNot Nothing).Select(Function(s) s.Dados).FirstOrDefault())
        End Sub
    End Class

End Namespace
