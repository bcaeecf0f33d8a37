Partial Class frmLancamentoCusto
    Inherits System.Windows.Forms.Form

End Class
