' Stand-in for GemBox.Spreadsheet, a licensed component that can't be had here: SetLicense refuses
' every key, as no licence is held.

Namespace GemBox.Spreadsheet

    Public NotInheritable Class SpreadsheetInfo
        Public Shared Sub SetLicense(serialKey As String)
            Throw New InvalidOperationException("Chave de licença inválida.")
        End Sub
    End Class

End Namespace
