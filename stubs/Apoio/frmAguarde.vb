' Stand-in for the maker's shared forms library Apoio.UI: frmAguarde, the "please wait" window shown
' while a query or report runs.

Namespace Apoio.UI

    Public Class frmAguarde
        Inherits Form

        Public Sub New()
            Text = modLocal.strNomeSistema
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterParent
            ShowInTaskbar = False
            ClientSize = New Size(260, 60)
            Controls.Add(New Label With {.Text = "Aguarde...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
        End Sub
    End Class

End Namespace
