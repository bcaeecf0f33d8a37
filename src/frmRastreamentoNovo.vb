''' <summary>
''' Ferramentas > Rastreamento de operações (novo): the same list of tracking rows as
''' frmRastreamento, for every user who sees the menu (frmRastreamento's item is the admin's).
''' </summary>
Public Class frmRastreamentoNovo
    Inherits frmRastreamento
End Class
