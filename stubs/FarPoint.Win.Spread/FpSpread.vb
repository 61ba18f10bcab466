' Stand-in for the FarPoint spread control (FarPoint.Win.Spread.FpSpread), which is not on NuGet.
' A DataGridView shows the active sheet (SheetView.vb) and lets the user select whole rows, several
' with Ctrl/Shift where the sheet's OperationMode allows; OpenExcel and SaveExcel read and write
' the sheet as an .xls workbook through NPOI.
Namespace FarPoint.Win.Spread
    ''' <summary>
    ''' Built on DataGridView, so it carries all of that control's members and events, unlike
    ''' FarPoint's FpSpread, which derives directly from Control.
    ''' </summary>
    Public Class FpSpread
        Inherits DataGridView
        Private mbSyncing As Boolean
        Private mWorkbook As HSSFWorkbook

        ''' <summary>Raised for a click on a cell, or with ColumnHeader True on a column header.</summary>
        Public Shadows Event CellClick(sender As Object, e As CellClickEventArgs)

        Public ReadOnly Property Sheets As SheetViewCollection
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
        Public Property VisualStyles As VisualStyles

        Public Sub New()
            Sheets = New SheetViewCollection(Me)
            VirtualMode = True
            [ReadOnly] = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End Sub

        ''' <summary>
        ''' Always the first sheet, and it cannot be set, unlike FarPoint, where ActiveSheet can be
        ''' assigned and follows ActiveSheetIndex.
        ''' </summary>
        Public ReadOnly Property ActiveSheet As SheetView
            Get
                Return If(Sheets.Count > 0, Sheets(0), Nothing)
            End Get
        End Property

        ''' <summary>Brings the grid in line with the active sheet: columns, row count and selection.</summary>
        Friend Sub ShowSheet(sheet As SheetView)
            If sheet IsNot ActiveSheet Then Exit Sub
            mbSyncing = True
            Try
                If Columns.Count <> sheet.ColumnCount Then
                    Columns.Clear()
                    For c = 0 To sheet.ColumnCount - 1
                        Columns.Add(New DataGridViewTextBoxColumn With {.SortMode = DataGridViewColumnSortMode.NotSortable})
                    Next
                End If
                For c = 0 To Columns.Count - 1
                    Columns(c).HeaderText = If(sheet.Columns.Get(c).Label, sheet.ColumnHeader.Cells.Get(0, c).Text)
                    Columns(c).Width = CInt(sheet.Columns.Get(c).Width)
                Next
                RowHeadersVisible = sheet.RowHeader.Visible
                MultiSelect = sheet.OperationMode = OperationMode.MultiSelect OrElse sheet.OperationMode = OperationMode.ExtendedSelect
                If Columns.Count > 0 AndAlso RowCount <> sheet.RowCount Then RowCount = sheet.RowCount
                ClearSelection()
                For Each r In sheet.SelectedRows
                    If r < Rows.Count Then Rows(r).Selected = True
                Next
            Finally
                mbSyncing = False
            End Try
            Invalidate()
        End Sub

        ''' <summary>Only what the user selects with mouse or keys goes into the sheet.</summary>
        Private Sub TakeUserSelection()
            If mbSyncing OrElse ActiveSheet Is Nothing Then Exit Sub
            ActiveSheet.SelectedRows.Clear()
            For Each r As DataGridViewRow In SelectedRows
                ActiveSheet.SelectedRows.Add(r.Index)
            Next
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If ActiveSheet IsNot Nothing Then ShowSheet(ActiveSheet)
        End Sub

        Protected Overrides Sub OnCellValueNeeded(e As DataGridViewCellValueEventArgs)
            MyBase.OnCellValueNeeded(e)
            If ActiveSheet IsNot Nothing AndAlso e.RowIndex < ActiveSheet.RowCount Then e.Value = ActiveSheet.Cells.Get(e.RowIndex, e.ColumnIndex).Text
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            TakeUserSelection()
        End Sub

        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            TakeUserSelection()
        End Sub

        Protected Overrides Sub OnCellClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            If e.RowIndex < 0 Then Exit Sub
            TakeUserSelection()
            RaiseEvent CellClick(Me, New CellClickEventArgs(e.RowIndex, e.ColumnIndex, False))
        End Sub

        Protected Overrides Sub OnColumnHeaderMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnColumnHeaderMouseClick(e)
            RaiseEvent CellClick(Me, New CellClickEventArgs(-1, e.ColumnIndex, True))
        End Sub

        ''' <summary>Loads the first sheet of an .xls workbook into the active sheet.</summary>
        Public Function OpenExcel(fileName As String) As Boolean
            Try
                Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read)
                    mWorkbook = New HSSFWorkbook(fs)
                End Using
                Dim xs = mWorkbook.GetSheetAt(0)
                Dim fmt As New DataFormatter
                ActiveSheet.Reset()
                For r = 0 To xs.LastRowNum
                    Dim xr = xs.GetRow(r)
                    If xr Is Nothing Then Continue For
                    For Each xc In xr.Cells
                        ActiveSheet.Cells.Get(r, xc.ColumnIndex).Text = fmt.FormatCellValue(xc)
                        If xc.ColumnIndex >= ActiveSheet.ColumnCount Then ActiveSheet.ColumnCount = xc.ColumnIndex + 1
                    Next
                Next
                ActiveSheet.RowCount = xs.LastRowNum + 1
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Writes the cell texts that differ from the workbook's into it, an image cell's image as a
        ''' picture over its RowSpan rows, and saves the workbook to the file.
        ''' </summary>
        Public Function SaveExcel(fileName As String) As Boolean
            Try
                If mWorkbook Is Nothing Then
                    mWorkbook = New HSSFWorkbook()
                    mWorkbook.CreateSheet()
                End If
                Dim xs = mWorkbook.GetSheetAt(0)
                Dim fmt As New DataFormatter
                For r = 0 To ActiveSheet.Cells.Rows.Count - 1
                    For Each kv In ActiveSheet.Cells.Rows(r)
                        Dim C = kv.Value
                        If TypeOf C.Value Is Image Then
                            Using ms As New MemoryStream
                                CType(C.Value, Image).Save(ms, Imaging.ImageFormat.Png)
                                Dim iPicture = mWorkbook.AddPicture(ms.ToArray(), PictureType.PNG)
                                xs.CreateDrawingPatriarch().CreatePicture(New HSSFClientAnchor(0, 0, 0, 0, kv.Key, r, kv.Key + 1, r + C.RowSpan), iPicture)
                            End Using
                            Continue For
                        End If
                        Dim xr = xs.GetRow(r)
                        Dim xc = If(xr Is Nothing, Nothing, xr.GetCell(kv.Key))
                        If If(xc Is Nothing, "", fmt.FormatCellValue(xc)) = C.Text Then Continue For
                        If xr Is Nothing Then xr = xs.CreateRow(r)
                        If xc Is Nothing Then xc = xr.CreateCell(kv.Key)
                        xc.SetCellValue(C.Text)
                    Next
                Next
                Using fs As New FileStream(fileName, FileMode.Create)
                    mWorkbook.Write(fs)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

    Public Class SheetViewCollection
        Inherits ObjectModel.Collection(Of SheetView)
        Private ReadOnly mOwner As FpSpread

        Friend Sub New(owner As FpSpread)
            mOwner = owner
        End Sub

        Public Sub AddRange(sheets As SheetView())
            For Each S In sheets
                Add(S)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As SheetView)
            MyBase.InsertItem(index, item)
            item.Owner = mOwner
            mOwner.ShowSheet(item)
        End Sub
    End Class
End Namespace
