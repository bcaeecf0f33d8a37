''' <summary>
''' Fills the lists of the movement searches and queries from one SQL with @p0.. parameters.
''' </summary>
Module modLista

    ''' <summary>
    ''' Clears lv and adds one item per row, one column per field: dates as dd/MM/yyyy, fractions with
    ''' two decimals, NULL as blank. Returns the sum of the last column where it is a number.
    ''' </summary>
    Public Function PreencherLista(ByVal lv As ListView, ByVal strSQL As String, ByVal ParamArray valores() As Object) As Double
        Dim rs As New ADODB.Recordset
        Dim total As Double = 0
        lv.Items.Clear()
        If Modulos.classMySQL.Consultar(strSQL, rs, valores) Then
            While Not rs.EOF
                Dim item As ListViewItem = Nothing
                Dim valor As Object = Nothing
                For Each campo As ADODB.Field In rs.Fields
                    valor = campo.Value
                    Dim texto As String = valor.ToString()
                    If TypeOf valor Is Date Then
                        texto = Format(valor, "dd/MM/yyyy")
                    ElseIf TypeOf valor Is Decimal OrElse TypeOf valor Is Double OrElse TypeOf valor Is Single Then
                        texto = Format(valor, "#,##0.00")
                    End If
                    If item Is Nothing Then item = lv.Items.Add(texto) Else item.SubItems.Add(texto)
                Next
                If Not TypeOf valor Is String AndAlso IsNumeric(valor) Then total += CDbl(valor)
                rs.MoveNext()
            End While
            rs.Close()
        End If
        Return total
    End Function

End Module
