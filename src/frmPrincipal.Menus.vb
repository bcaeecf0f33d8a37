Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Botão da toolbar de acesso ao relatório de custos de combustivel
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub MenuRelatoriosCustoDeCombustívelAnalitico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRelatoriosCustoDeCombustívelAnalitico.Click
        ' A new instance is created on every click, so repeated clicks open separate copies rather
        ' than bringing an existing one forward.
        Dim r As New frmRelCustoCombustivelAnalitico
        ' Passing Me makes this window the owner. The report stays above the main window,
        ' minimizes with it and is closed when it closes. Show is modeless, so the menu stays
        ' usable while the report is open.
        r.Show(Me)
    End Sub

    ''' <summary>
    ''' Efetua a impressao do Patio Munck
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub TotalDeHorasMunckToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalDeHorasMunckToolStripMenuItem.Click
        ' Like the other handlers, this opens a separate owned window and does not wait for it to
        ' close.
        Dim f As New frmRelTotalMunck
        f.Show(Me)
    End Sub

    ''' <summary>
    ''' Relatorio de Outros Custos Analitico
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub MenuRelatoriosOutrosCustosAnalitico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRelatoriosOutrosCustosAnalitico.Click
        Dim r As New frmRelOutrosCustosAnalitico
        r.Show(Me)
    End Sub


    ''' <summary>
    ''' SIAC 564 - Composicao Homem Hora mensal
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks>Customizacoes da Tela de Impressão</remarks>
    Private Sub ComposiçãoHomemHoraMensalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComposiçãoHomemHoraMensalToolStripMenuItem.Click
        Dim r As New frmRelComposicaoHomemHoraMensal
        r.Show(Me)
    End Sub

    ''' <summary>
    ''' Consultar Movimentacao de Veiculos
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub menuMovimentacaoConsultarMovimentacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuMovimentacaoConsultarMovimentacao.Click
        Dim c As New frmConsultaMovimentacao
        c.Show(Me)
    End Sub

    ''' <summary>
    ''' Localizar movimentação de Veículo
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim f As New frmLocalizarMovtoVeiculo

        ' Owned by the main window, so the search window cannot fall behind it.
        f.Show(Me)
    End Sub

    ''' <summary>
    ''' Descrição de Obras
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub DescriçãoPorObrasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescriçãoPorObrasToolStripMenuItem.Click
        Dim r As New frmRelDescricaoObra
        r.Show(Me)
    End Sub

    ''' <summary>
    ''' Rel. espelho Planilha Salários
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub EspelhoPlanilhaDeSaláriosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspelhoPlanilhaDeSaláriosToolStripMenuItem.Click
        Dim r As New frmRelPlanilhaCalculoHH
        r.Show(Me)
    End Sub

    ''' <summary>
    ''' Historico Padrao de Trabalho Executado
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub CadastroHistPadrãoTrabExecutadoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastroHistPadrãoTrabExecutadoToolStripMenuItem.Click
        Dim h As New frmCadastroHPTrabExecutado
        h.Show(Me)
    End Sub

    ''' <summary>
    ''' Totais por motivo de saída
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub TotalPorMotivoDeSaídaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalPorMotivoDeSaídaToolStripMenuItem.Click
        Dim r As New frmRelCustoMotivoSaida
        r.Show(Me)
    End Sub

    ''' <summary>
    ''' Iniciando Relatório Gráfico em Pizza
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub relColabPizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles relColabPizza.Click
        Dim rel As New frmRelColabPizza
        rel.Show(Me)
    End Sub

    ''' <summary>
    ''' Iniciando Relatório Gráfico em Barra
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub relColabBarra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles relColabBarra.Click
        Dim rel As New frmRelColabBarra
        rel.Show(Me)
    End Sub

    ''' <summary>
    ''' Relatório de Veiculos por OS
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub RelatorioDeVeiculosPorOSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelatorioDeVeiculosPorOSToolStripMenuItem.Click
        Dim rel As New frmRelVeiculosPorOS
        rel.Show(Me)
    End Sub


    ''' <summary>
    ''' Formulário de Manutenção Periódica
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub mnuManutencaoPeriodica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuManutencaoPeriodica.Click
        Dim f As New frmManutencaoPeriodica
        ' Each click opens a new maintenance window, so two copies can be edited at the same time.
        f.Show(Me)
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose sits in Finally so the form's own handle and controls are still
        ' released if disposing the component container throws.
        Try
            ' The container is Nothing when the designer created no components. When disposing is
            ' False the call comes from the finalizer, so other managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
