' Stand-in for the update checker's window (AutoUpdate): it copies the files of the release folder
' that update.dat lists and that differ from the program's copies, then restarts the program.

Imports System.IO

Namespace AutoUpdate

    Public Class frmAtualizacaoAutomatica
        Inherits Form

        Friend lblStatus As New Label With {.Dock = DockStyle.Top, .Height = 40}
        Friend pbProgresso As New ProgressBar With {.Dock = DockStyle.Top}

        Public Sub New()
            Text = "Atualização Automática"
            ClientSize = New Size(400, 70)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            Controls.Add(pbProgresso)
            Controls.Add(lblStatus)
        End Sub

        ''' <summary>Copies each changed file over a temporary name, so the running ones are replaced whole.</summary>
        Public Sub ExecutarAtualizacao()
            Try
                Dim linhas = File.ReadAllLines(Path.Combine(strPastaAtualizacao, "update.dat"))
                pbProgresso.Maximum = linhas.Length
                For Each linha In linhas
                    Dim campos = linha.Split(";"c)
                    Dim destino = Path.Combine(PastaPrograma(), campos(0))
                    If Not File.Exists(destino) OrElse HashArquivo(destino) <> campos(2) Then
                        lblStatus.Text = "Copiando " & campos(0) & "..."
                        Application.DoEvents()
                        Directory.CreateDirectory(Path.GetDirectoryName(destino))
                        File.Copy(Path.Combine(strPastaAtualizacao, campos(0)), destino & ".novo", True)
                        File.Delete(destino)
                        File.Move(destino & ".novo", destino)
                    End If
                    pbProgresso.Value += 1
                Next
            Catch ex As Exception
                MsgBox("Ocorreu um erro ao atualizar o sistema!" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, Text)
                Close()
                Return
            End Try
            Application.Restart()
        End Sub

    End Class

End Namespace
