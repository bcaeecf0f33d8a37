''' <summary>
''' Opens the release-notes form and checks that its txtNotas box, found among nested controls,
''' contains the Versão 1.0.0 heading.
''' </summary>
Public Class ChangeLogTests

    <Fact>
    Public Sub NotasDaVersaoMostramOArquivoDaPastaDoPrograma()
        Ui.Run(Sub()
                   Dim f = Ui.Abrir(Of Veiculos.frmChangeLog)()
                   Assert.Contains("Versão 1.0.0", f.Controls.Find("txtNotas", True)(0).Text)
                   f.Close()
               End Sub)
    End Sub
End Class
