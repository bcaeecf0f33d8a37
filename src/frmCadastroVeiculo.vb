Imports Modulos.classMySQL

''' <summary>
''' Vehicles' registration over the shared form, with its own search through PesquisarVeiculo.
''' </summary>
Public Class frmCadastroVeiculo

    Public Sub New()
        InitializeComponent()
        Tabela = "`veiculo`"
        NaoCadastrado = "Veículo não cadastrado!"
    End Sub

    Protected Overrides Sub Pesquisar()
        PesquisarVeiculo(Me, "Localizar")
    End Sub

    ''' <summary>The brands of the marca registration, to pick from.</summary>
    Private Sub frmCadastroVeiculo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As New ADODB.Recordset
        ' cmbMarca has no ValueMember, so the base form saves its Text, the brand's description
        ' and not its id. The items are filled only here, on load.
        If Consultar("SELECT `descricao` FROM `marca` ORDER BY `descricao`", rs, True, True) Then
            Do While Not rs.EOF
                cmbMarca.Items.Add(rs.Fields("descricao").Value.ToString)
                rs.MoveNext()
            Loop
        End If
    End Sub
End Class
