' Stand-in for the CrystalDecisions report engine (a renderer, not rebuilt): a ReportDocument that
' loads a layout file (and fails when it is absent, as the engine does) and keeps the data that
' SetDataSource hands it, for itself and its subreports. Apoio.UI.frmRelatorio shows that data.

Imports System.IO

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Public Property FileName As String = ""
        Public Property Name As String = ""
        Public ReadOnly Property Subreports As New Subreports
        ''' <summary>The rows handed to SetDataSource, as a table.</summary>
        Friend Dados As DataTable

        Public Sub Load(filename As String)
            Dim caminho = filename.Replace("\"c, Path.DirectorySeparatorChar)
            If Not File.Exists(caminho) Then Throw New FileNotFoundException("Load report failed.", filename)
            Me.FileName = caminho
        End Sub

        ''' <summary>Keeps an ADODB.Recordset, a DataTable or a DataSet's first table.</summary>
        Public Sub SetDataSource(dataSet As Object)
            If TypeOf dataSet Is ADODB.Recordset Then
                Dados = CType(dataSet, ADODB.Recordset).ToDataTable()
            ElseIf TypeOf dataSet Is DataSet Then
                Dados = CType(dataSet, DataSet).Tables(0)
            Else
                Dados = CType(dataSet, DataTable)
            End If
        End Sub

        ''' <summary>Lets go of the layout and of the data handed to the document and its subreports.</summary>
        Public Sub Close()
            FileName = ""
            Dados = Nothing
            Subreports.Lista.Clear()
        End Sub
    End Class

    ''' <summary>The subreports, by index or by name; a blank layout names none, so each is made when first asked for.</summary>
    Public Class Subreports
        Friend ReadOnly Lista As New List(Of ReportDocument)

        Default Public ReadOnly Property Item(index As Object) As ReportDocument
            Get
                If TypeOf index Is String Then
                    Dim r = Lista.FirstOrDefault(Function(s) s.Name = CStr(index))
                    If r Is Nothing Then
                        r = New ReportDocument With {.Name = CStr(index)}
                        Lista.Add(r)
                    End If
                    Return r
                End If
                While Lista.Count <= CInt(index)
                    Lista.Add(New ReportDocument)
                End While
                Return Lista(CInt(index))
            End Get
        End Property
    End Class

End Namespace
