' Stand-in for the sheet model of the FarPoint spread control (FarPoint.Win.Spread), which is not
' on NuGet. It holds only the members that COUNTcam2 uses; the ones that only its designers set
' (styles, alignments, fonts) are plain properties. FpSpread.vb shows a sheet and reads and writes
' it as an .xls file.
Namespace FarPoint.Win
    Public Enum VisualStyles
        Auto
        [On]
        Off
    End Enum

    Public Enum RenderStyle
        Normal
        Stretch
    End Enum
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

    Public Enum SelectionPolicy
        [Single]
        Range
        MultiRange
    End Enum

    Public Enum SelectionUnit
        Cell
        Row
        Column
    End Enum

    Public Enum SortIndicator
        None
        Ascending
        Descending
    End Enum
End Namespace

Namespace FarPoint.Win.Spread.CellType
    Public Class TextCellType
        Public Property WordWrap As Boolean
    End Class

    ''' <summary>A cell of this type shows its Value as an image.</summary>
    Public Class ImageCellType
        Public Property Style As RenderStyle
    End Class
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum

    Public Enum CellVerticalAlignment
        General
        Top
        Center
        Bottom
    End Enum

    ''' <summary>MultiSelect and ExtendedSelect let the user select several rows.</summary>
    Public Enum OperationMode
        Normal
        [ReadOnly]
        RowMode
        SingleSelect
        MultiSelect
        ExtendedSelect
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded
        Never
        Always
    End Enum

    Public Class StyleInfo
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Locked As Boolean
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property NoteIndicatorColor As Color
        Public Property Parent As String
    End Class

    ''' <summary>One cell: its Value, shown as Text (an image shows no text).</summary>
    Public Class Cell
        Inherits StyleInfo
        Private mValue As Object
        Friend Sheet As SheetView
        Public Property CellType As Object
        Public Property RowSpan As Integer = 1
        Public Property Font As Font
        Public Property VisualStyles As VisualStyles

        Public Property Value As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                mValue = value
                If Sheet IsNot Nothing Then Sheet.Changed()
            End Set
        End Property

        Public Property Text As String
            Get
                If mValue Is Nothing OrElse TypeOf mValue Is Image Then Return ""
                Return mValue.ToString()
            End Get
            Set(value As String)
                Me.Value = value
            End Set
        End Property
    End Class

    Public Class Column
        Inherits StyleInfo
        Public Property Label As String
        Public Property Width As Single = 60
        Public Property Font As Font
        Public Property CellType As Object
        Public Property AllowAutoSort As Boolean
        Public Property ShowSortIndicator As Boolean
        Public Property SortIndicator As Model.SortIndicator
        Public Property Resizable As Boolean
    End Class

    Public Class Row
        Public Property Height As Single
    End Class

    ''' <summary>Columns or rows by index, made when first asked for.</summary>
    Public Class ItemList(Of T As New)
        Private ReadOnly mItems As New Dictionary(Of Integer, T)
        Public ReadOnly Property [Default] As New T

        Public Function [Get](index As Integer) As T
            If Not mItems.ContainsKey(index) Then mItems(index) = New T
            Return mItems(index)
        End Function
    End Class

    ''' <summary>The cells by row and column; asking for a cell past the last row adds rows.</summary>
    Public Class Cells
        Friend ReadOnly Rows As New List(Of Dictionary(Of Integer, Cell))
        Friend Sheet As SheetView

        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return [Get](row, column)
            End Get
        End Property

        Public Function [Get](row As Integer, column As Integer) As Cell
            Do While Rows.Count <= row
                Rows.Add(New Dictionary(Of Integer, Cell))
            Loop
            If Not Rows(row).ContainsKey(column) Then Rows(row)(column) = New Cell With {.Sheet = Sheet}
            Return Rows(row)(column)
        End Function
    End Class

    Public Class Header
        Public ReadOnly Property Cells As New Cells
        Public ReadOnly Property Columns As New ItemList(Of Column)
        Public ReadOnly Property Rows As New ItemList(Of Row)
        Public ReadOnly Property DefaultStyle As New StyleInfo
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>
    ''' A sheet: its cells, column labels and the rows selected. Selection is by whole rows.
    ''' </summary>
    Public Class SheetView
        Implements ComponentModel.ISupportInitialize
        Friend Owner As FpSpread
        Friend ReadOnly SelectedRows As New SortedSet(Of Integer)
        Private mColumnCount As Integer
        Private mSortColumn As Integer = -1
        Private mbSortAscending As Boolean

        Public ReadOnly Property Cells As New Cells
        Public ReadOnly Property Columns As New ItemList(Of Column)
        Public ReadOnly Property Rows As New ItemList(Of Row)
        Public ReadOnly Property ColumnHeader As New Header
        Public ReadOnly Property RowHeader As New Header
        Public ReadOnly Property ColumnFooter As New Header
        Public ReadOnly Property FilterBar As New Header
        Public ReadOnly Property DefaultStyle As New StyleInfo
        Public ReadOnly Property SheetCornerStyle As New StyleInfo
        Public ReadOnly Property ColumnFooterSheetCornerStyle As New StyleInfo
        Public ReadOnly Property FilterBarHeaderStyle As New StyleInfo
        Public Property SheetName As String
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property OperationMode As OperationMode
        Public Property SelectionPolicy As Model.SelectionPolicy
        Public Property SelectionUnit As Model.SelectionUnit
        Public Property Protect As Boolean
        Public Property VisualStyles As VisualStyles

        Public Sub New()
            Cells.Sheet = Me
        End Sub

        Public Property ColumnCount As Integer
            Get
                Return mColumnCount
            End Get
            Set(value As Integer)
                mColumnCount = value
                Changed()
            End Set
        End Property

        Public Property RowCount As Integer
            Get
                Return Cells.Rows.Count
            End Get
            Set(value As Integer)
                If Cells.Rows.Count > value Then Cells.Rows.RemoveRange(value, Cells.Rows.Count - value)
                Do While Cells.Rows.Count < value
                    Cells.Rows.Add(New Dictionary(Of Integer, Cell))
                Loop
                SelectedRows.RemoveWhere(Function(r) r >= value)
                Changed()
            End Set
        End Property

        Public Sub Reset()
            Cells.Rows.Clear()
            SelectedRows.Clear()
            Changed()
        End Sub

        Public Function IsAnyCellInRowSelected(row As Integer) As Boolean
            Return SelectedRows.Contains(row)
        End Function

        ''' <summary>
        ''' Only whole rows are selected here: column and columnCount are ignored, unlike FarPoint,
        ''' which selects just the given cell range.
        ''' </summary>
        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            For r = row To row + rowCount - 1
                SelectedRows.Add(r)
            Next
            Changed()
        End Sub

        Public Sub ClearSelection()
            SelectedRows.Clear()
            Changed()
        End Sub

        Public Sub RemoveRows(row As Integer, count As Integer)
            Cells.Rows.RemoveRange(row, count)
            Dim Kept = SelectedRows.Where(Function(r) r < row OrElse r >= row + count).Select(Function(r) If(r < row, r, r - count)).ToList()
            SelectedRows.Clear()
            SelectedRows.UnionWith(Kept)
            Changed()
        End Sub

        ''' <summary>Sorts the rows by the column's text, ascending, then descending when asked again.</summary>
        Public Sub AutoSortColumn(column As Integer)
            mbSortAscending = Not (mSortColumn = column AndAlso mbSortAscending)
            mSortColumn = column
            Dim Sorted = Cells.Rows.OrderBy(Function(r) If(r.ContainsKey(column), r(column).Text, ""), StringComparer.CurrentCultureIgnoreCase).ToList()
            If Not mbSortAscending Then Sorted.Reverse()
            Cells.Rows.Clear()
            Cells.Rows.AddRange(Sorted)
            SelectedRows.Clear()
            Changed()
        End Sub

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.ShowSheet(Me)
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            Changed()
        End Sub
    End Class

    Public Class CellClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property ColumnHeader As Boolean

        Public Sub New(row As Integer, column As Integer, columnHeader As Boolean)
            Me.Row = row
            Me.Column = column
            Me.ColumnHeader = columnHeader
        End Sub
    End Class

    ''' <summary>
    ''' Carries no data in this stub, unlike FarPoint's ChangeEventArgs, which reports the row and
    ''' column that changed.
    ''' </summary>
    Public Class ChangeEventArgs
        Inherits EventArgs
    End Class
End Namespace
