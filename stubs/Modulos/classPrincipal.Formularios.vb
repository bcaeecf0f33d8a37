' Stand-in for the maker's shared library Modulos: the members of classPrincipal that work on the
' forms (clearing, checking, key filters, combos), the tracking row and the report header.

Imports System.Globalization

Namespace Modulos

    Partial Public Class classPrincipal

        ''' <summary>Writes a tracking row: the user, the server's date and time, this machine and the text.</summary>
        Public Shared Sub GravaRastreamento(ByVal strDescricao As String)
            classMySQL.Executar("INSERT INTO `rastreamento` (`id_usuario`, `nome_usuario`, `data_hora`, `maquina`, `descricao`) VALUES (@p0, @p1, NOW(), @p2, @p3)",
                                {usuario.id, usuario.nome, Environment.MachineName, strDescricao})
        End Sub

        ''' <summary>The text with its first letter in capitals and the rest in small letters.</summary>
        Public Shared Function FirstToUpper(ByVal strTexto As String) As String
            If String.IsNullOrEmpty(strTexto) Then Return ""
            Return strTexto.Substring(0, 1).ToUpper() & strTexto.Substring(1).ToLower()
        End Function

        ''' <summary>Empties the fields inside ctrl, at every depth: texts, combos, checks, lists; dates back to now.</summary>
        Public Shared Sub LimparForm(ByVal ctrl As Control)
            For Each c As Control In ctrl.Controls
                If TypeOf c Is TextBoxBase Then
                    c.Text = ""
                ElseIf TypeOf c Is ComboBox Then
                    CType(c, ComboBox).SelectedIndex = -1
                    If CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then c.Text = ""
                ElseIf TypeOf c Is CheckBox Then
                    CType(c, CheckBox).Checked = False
                ElseIf TypeOf c Is ListView Then
                    CType(c, ListView).Items.Clear()
                ElseIf TypeOf c Is DateTimePicker Then
                    CType(c, DateTimePicker).Value = Now
                End If
                If c.HasChildren Then LimparForm(c)
            Next
        End Sub

        ''' <summary>The message naming the empty fields among controles (by AccessibleDescription, or
        ''' else Name); "" when all are filled.</summary>
        Public Shared Function TestarCampos(ByVal controles() As Control) As String
            Dim vazios = controles.Where(Function(c) c.Text.Trim() = "").Select(Function(c) "- " & If(String.IsNullOrEmpty(c.AccessibleDescription), c.Name, c.AccessibleDescription)).ToArray()
            If vazios.Length = 0 Then Return ""
            Return "Os seguintes campos devem ser preenchidos:" & vbNewLine & vbNewLine & String.Join(vbNewLine, vazios)
        End Function

        ''' <summary>Lets only digits, a leading minus when bolNegativo, and control keys through.</summary>
        Public Shared Sub SomenteInteger(ByRef KeyChar As Char, Optional ByVal ctrl As Object = Nothing, Optional ByVal bolNegativo As Boolean = False)
            If Char.IsDigit(KeyChar) OrElse Char.IsControl(KeyChar) Then Return
            If KeyChar = "-"c AndAlso bolNegativo AndAlso ctrl IsNot Nothing AndAlso ctrl.SelectionStart = 0 AndAlso Not ctrl.Text.Contains("-") Then Return
            KeyChar = ChrW(0)
        End Sub

        ''' <summary>SomenteInteger plus one decimal separator (a dot or a comma becomes this culture's).</summary>
        Public Shared Sub SomenteDouble(ByRef KeyChar As Char, Optional ByVal ctrl As Object = Nothing, Optional ByVal bolNegativo As Boolean = False)
            Dim separador = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            If (KeyChar = "."c OrElse KeyChar = ","c) AndAlso ctrl IsNot Nothing AndAlso Not ctrl.Text.Contains(separador) Then
                KeyChar = separador(0)
            Else
                SomenteInteger(KeyChar, ctrl, bolNegativo)
            End If
        End Sub

        ''' <summary>Fills combo from strTabela: strCampoCodigo is its value, strCampoDescricao what it
        ''' shows; a blank first row when bolLinhaEmBranco; objValor selected when given.</summary>
        Public Shared Sub CarregaTabelaComboBox(ByVal combo As ComboBox, ByVal strTabela As String, ByVal strCampoCodigo As String, ByVal strCampoDescricao As String,
                                                ByVal strCondicao As String, ByVal strOrdem As String, ByVal strDirecao As String,
                                                Optional ByVal objValor As Object = Nothing, Optional ByVal bolLinhaEmBranco As Boolean = False)
            Dim rs As New ADODB.Recordset
            Dim strSQL = "SELECT " & strCampoCodigo & ", " & strCampoDescricao & " FROM " & strTabela
            If strCondicao <> "" Then strSQL &= " WHERE " & strCondicao
            If strOrdem <> "" Then strSQL &= " ORDER BY " & strOrdem & " " & strDirecao
            If Not classMySQL.Consultar(strSQL, rs, True, True) Then Return
            Dim dt = rs.ToDataTable()
            If bolLinhaEmBranco Then dt.Rows.InsertAt(dt.NewRow(), 0)
            combo.DisplayMember = dt.Columns(1).ColumnName
            combo.ValueMember = dt.Columns(0).ColumnName
            combo.DataSource = dt
            If objValor IsNot Nothing Then combo.SelectedValue = objValor
        End Sub

        ''' <summary>The column intColuna of the row chosen in a combo that CarregaTabelaComboBox filled.</summary>
        Public Shared Function GetValorComboBoxDDS(ByVal combo As ComboBox, ByVal intColuna As Integer) As Object
            Return CType(combo.SelectedItem, DataRowView)(intColuna)
        End Function

        ''' <summary>The row of a report's header subreport: the chosen company (Apoio.UI.modLocal.intIdEmpresa),
        ''' title, subtitle, note, user, date.</summary>
        Public Shared Function GetCabecalhoRelatorio(ByVal strTitulo As String, ByVal strSubtitulo As String, Optional ByVal strObservacao As String = "") As DataTable
            Dim rs As New ADODB.Recordset
            Dim strEmpresa = ""
            If classMySQL.Consultar("SELECT `nome` FROM `empresa` WHERE `id` = @p0", rs, {Apoio.UI.modLocal.intIdEmpresa}) AndAlso Not rs.EOF Then strEmpresa = rs("nome").Value.ToString()
            Dim dt As New DataTable("cabecalho")
            For Each coluna In {"empresa", "titulo", "subtitulo", "observacao", "usuario", "data"}
                dt.Columns.Add(coluna, GetType(String))
            Next
            dt.Rows.Add(strEmpresa, strTitulo, strSubtitulo, strObservacao, usuario.nome, Format(GetDataHoraMySQL(), "dd/MM/yyyy HH:mm"))
            Return dt
        End Function

    End Class

End Namespace
