' Stand-in for the ADODB COM library (no COM here): the Recordset, Fields, Field and Connection
' members that the program calls, over MySqlConnector. A recordset holds the rows of its query.

Imports MySqlConnector

Namespace ADODB

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Class Field
        Private ReadOnly rs As Recordset
        Private ReadOnly col As Integer

        Friend Sub New(rs As Recordset, col As Integer)
            Me.rs = rs
            Me.col = col
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return rs.Table.Columns(col).ColumnName
            End Get
        End Property

        ''' <summary>The column's value in the current row; DBNull for NULL.</summary>
        Public Property Value As Object
            Get
                If rs.EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
                Return rs.Table.Rows(rs.Position)(col)
            End Get
            Set(value As Object)
                rs.Table.Rows(rs.Position)(col) = If(value, DBNull.Value)
            End Set
        End Property
    End Class

    Public Class Fields
        Implements IEnumerable

        Private ReadOnly rs As Recordset

        Friend Sub New(rs As Recordset)
            Me.rs = rs
        End Sub

        Default Public ReadOnly Property Item(index As Object) As Field
            Get
                Dim col As Integer
                If TypeOf index Is String Then
                    col = rs.Table.Columns.IndexOf(CStr(index))
                    If col < 0 Then Throw New IndexOutOfRangeException("Item cannot be found in the collection: " & CStr(index))
                Else
                    ' A number out of range is not checked here. It fails only when Name or Value
                    ' is read, unlike ADO, where Item itself raises the error.
                    col = CInt(index)
                End If
                Return New Field(rs, col)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return rs.Table.Columns.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Enumerable.Range(0, Count).Select(Function(i) New Field(rs, i)).GetEnumerator()
        End Function
    End Class

    Public Class Recordset
        Friend Table As New DataTable
        Friend Position As Integer
        Private opened As Boolean

        ''' <summary>Reads every row that the command selects and opens the recordset on the first.</summary>
        Friend Sub Open(command As MySqlCommand)
            Table = New DataTable
            Using adapter As New MySqlDataAdapter(command)
                adapter.Fill(Table)
            End Using
            Position = 0
            opened = True
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Object) As Field
            Get
                Return Fields(index)
            End Get
        End Property

        ''' <summary>
        ''' Always the number of rows read, unlike ADO, which gives -1 when its cursor cannot count
        ''' the rows, as with the default forward-only cursor.
        ''' </summary>
        Public ReadOnly Property RecordCount As Integer
            Get
                Return Table.Rows.Count
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return Position >= Table.Rows.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Return Table.Rows.Count = 0
            End Get
        End Property

        Public ReadOnly Property State As Integer
            Get
                Return If(opened, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Position += 1
        End Sub

        Public Sub MoveFirst()
            Position = 0
        End Sub

        ''' <summary>
        ''' Only clears the open flag. The rows and Position stay, so EOF and Field.Value still work
        ''' after Close, unlike ADO, which raises an error on field access once the recordset is
        ''' closed.
        ''' </summary>
        Public Sub Close()
            If Not opened Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            opened = False
        End Sub

        ''' <summary>The rows as a table, for the report stand-in and the grids.</summary>
        Public Function ToDataTable() As DataTable
            Return Table
        End Function
    End Class

    Public Class [Error]
        Public Property Number As Integer
        Public Property Description As String
    End Class

    Public Class Errors
        Inherits List(Of [Error])
    End Class

    ''' <summary>The connection: the open MySqlConnection, and the last server error in Errors.</summary>
    Public Class Connection
        Public ReadOnly Property Errors As New Errors
        Public Property Inner As MySqlConnection

        Public ReadOnly Property State As Integer
            Get
                Return If(Inner IsNot Nothing AndAlso Inner.State = ConnectionState.Open, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property
    End Class

End Namespace
