' Stand-in for the maker's shared forms library Apoio.UI: modLocal, the values that the shared forms
' and the program share (system name, the chosen company and its logo).

Namespace Apoio.UI

    Public Module modLocal
        Public strNomeSistema As String = ""
        Public intIdEmpresa As Integer
        Public logoEmpresa As Image
    End Module

End Namespace
