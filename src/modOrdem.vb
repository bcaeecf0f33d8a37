Imports Modulos

Public Module modOrdem

    ''' <summary>
    ''' True when the order's ACOC emission keeps it from being used: the date lies outside the open
    ''' month (configuracoes ano_mes), as the order search filters them. The MySQL zero date counts
    ''' as not emitted. bdVida names the Vida database the date was read from.
    ''' </summary>
    Public Function OrdemBloqueada(ByVal acoc_dt_emissao As Date, ByVal bdVida As String) As Boolean
        If acoc_dt_emissao = Date.MinValue Then Return False
        Return Format(acoc_dt_emissao, "yyyyMM") <> classPrincipal.GetConfig("ano_mes", Nothing, "", "")
    End Function

End Module
