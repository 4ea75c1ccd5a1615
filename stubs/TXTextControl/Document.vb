' Stand-in for the TXTextControl word-processing component: the document's parts (sections,
' headers and footers, page numbers, tables, text frames, images) as plain models, not rendered.
Namespace TXTextControl

    Public Class SectionCollection
        Private ReadOnly _section As Section

        Friend Sub New(ByVal owner As TextControl)
            _section = New Section(owner)
        End Sub

        ''' <summary>The section at the input position; the stand-in's document has one.</summary>
        Public Function GetItem() As Section
            Return _section
        End Function
    End Class

    Public Class Section
        Friend Sub New(ByVal owner As TextControl)
            PageMargins = New PageMargins(owner)
        End Sub

        Public ReadOnly Property HeadersAndFooters As New HeaderFooterCollection()
        Public ReadOnly Property PageMargins As PageMargins
        Public Property Columns As Integer = 1
        Public Property BorderWidth As Integer
    End Class

    ''' <summary>The page margins, kept in twips and given in the control's PageUnit.</summary>
    Public Class PageMargins
        Private ReadOnly _owner As TextControl
        Friend LeftTwips, TopTwips, RightTwips, BottomTwips As Single

        Friend Sub New(ByVal owner As TextControl)
            _owner = owner
            LeftTwips = 1440 : TopTwips = 1440 : RightTwips = 1440 : BottomTwips = 1440
        End Sub

        Public Property Left As Single
            Get
                Return _owner.FromTwips(LeftTwips)
            End Get
            Set(ByVal value As Single)
                LeftTwips = _owner.ToTwips(value)
            End Set
        End Property

        Public Property Top As Single
            Get
                Return _owner.FromTwips(TopTwips)
            End Get
            Set(ByVal value As Single)
                TopTwips = _owner.ToTwips(value)
            End Set
        End Property

        Public Property Right As Single
            Get
                Return _owner.FromTwips(RightTwips)
            End Get
            Set(ByVal value As Single)
                RightTwips = _owner.ToTwips(value)
            End Set
        End Property

        Public Property Bottom As Single
            Get
                Return _owner.FromTwips(BottomTwips)
            End Get
            Set(ByVal value As Single)
                BottomTwips = _owner.ToTwips(value)
            End Set
        End Property
    End Class

    Public Class HeaderFooterCollection
        Implements IEnumerable
        Private ReadOnly _items As New List(Of HeaderFooter)

        Public Sub Add(ByVal type As HeaderFooterType)
            If GetItem(type) Is Nothing Then _items.Add(New HeaderFooter(type, _items))
        End Sub

        ''' <summary>The header or footer of this type, or Nothing where none was added.</summary>
        Public Function GetItem(ByVal type As HeaderFooterType) As HeaderFooter
            Return _items.Find(Function(h) h.Type = type)
        End Function

        Friend Sub Clear()
            _items.Clear()
        End Sub

        Public Function GetEnumerator() As HeaderFooterEnumerator
            Return New HeaderFooterEnumerator(_items.GetEnumerator())
        End Function

        Private Function GetUntypedEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Public Class HeaderFooterEnumerator
            Implements IEnumerator
            Private _inner As List(Of HeaderFooter).Enumerator

            Friend Sub New(ByVal inner As List(Of HeaderFooter).Enumerator)
                _inner = inner
            End Sub

            Public ReadOnly Property Current As Object Implements IEnumerator.Current
                Get
                    Return _inner.Current
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                Return _inner.MoveNext()
            End Function

            Private Sub Reset() Implements IEnumerator.Reset
                Throw New NotSupportedException()
            End Sub
        End Class
    End Class

    Public Class HeaderFooter
        Private ReadOnly _all As List(Of HeaderFooter)

        Friend Sub New(ByVal type As HeaderFooterType, ByVal all As List(Of HeaderFooter))
            Me.Type = type
            _all = all
        End Sub

        Public ReadOnly Property Type As HeaderFooterType
        Public ReadOnly Property PageNumberFields As New PageNumberFieldCollection()
        Public ReadOnly Property IsActivated As Boolean

        ''' <summary>Makes this the header or footer being edited, and no other.</summary>
        Public Sub Activate()
            ' Setting IsActivated is the only effect here: no header or footer text exists to
            ' edit, unlike the component, where activation puts the input position into that
            ' header or footer.
            For Each other As HeaderFooter In _all
                other._IsActivated = other Is Me
            Next
        End Sub
    End Class

    Public Class PageNumberFieldCollection
        Inherits List(Of PageNumberField)

        ''' <summary>
        ''' keepText is ignored here and every field is simply dropped, whereas the component can
        ''' leave a removed field's text standing in the document when keepText is True.
        ''' </summary>
        Public Overloads Sub Clear(ByVal keepText As Boolean)
            Clear()
        End Sub
    End Class

    Public Class PageNumberField
        Public Property StartNumber As Integer = 1
        Public Property Editable As Boolean = True
        Public Property DoubledInputPosition As Boolean
        Public Property ShowActivated As Boolean
    End Class

    ''' <summary>The tables; the one at hand is the one last inserted, while it stands.</summary>
    Public Class TableCollection
        Inherits List(Of Table)
        Private _atHand As Table

        Public Property GridLines As Boolean = True

        ''' <summary>Asks for the rows and columns and inserts the table.</summary>
        Public Overloads Function Add() As Boolean
            Dim answer() As String = FieldDialog.Ask("Insert Table", 0, "Table|Rows:2|Columns:2")
            If answer Is Nothing OrElse Val(answer(0)) < 1 OrElse Val(answer(1)) < 1 Then Return False
            _atHand = New Table(Me, CInt(Val(answer(0))), CInt(Val(answer(1))))
            Add(_atHand)
            Return True
        End Function

        Public Function GetItem() As Table
            Return If(Contains(_atHand), _atHand, Nothing)
        End Function

        Public Overloads Function Remove() As Boolean
            Return Remove(GetItem())
        End Function
    End Class

    ''' <summary>
    ''' Rows of cells; a merged cell spans several columns. The input position is a row and a cell
    ''' index; Select methods set the selected block of rows and cells that MergeCells joins.
    ''' </summary>
    Public Class Table
        Private ReadOnly _tables As TableCollection
        Friend ReadOnly Grid As New List(Of List(Of TableCell))
        Friend Row, Cell, FirstRow, LastRow, FirstCell, LastCell As Integer

        Friend Sub New(ByVal tables As TableCollection, ByVal rows As Integer, ByVal columns As Integer)
            _tables = tables
            For r As Integer = 1 To rows
                Grid.Add(NewRow(columns))
            Next
            Me.Rows = New TableRowCollection(Me)
            Me.Columns = New TableColumnCollection(Me)
            Me.Cells = New TableCellCollection(Me)
        End Sub

        Public ReadOnly Property Rows As TableRowCollection
        Public ReadOnly Property Columns As TableColumnCollection
        Public ReadOnly Property Cells As TableCellCollection
        Public Property Width As Integer = 160

        Friend Shared Function NewRow(ByVal cells As Integer) As List(Of TableCell)
            Return Enumerable.Range(0, cells).Select(Function(i) New TableCell()).ToList()
        End Function

        Friend Sub SelectBlock(ByVal firstRow As Integer, ByVal lastRow As Integer, ByVal firstCell As Integer, ByVal lastCell As Integer)
            Row = Math.Min(Math.Max(Row, 0), Grid.Count - 1)
            Cell = Math.Min(Math.Max(Cell, 0), Grid(Row).Count - 1)
            Me.FirstRow = firstRow : Me.LastRow = lastRow : Me.FirstCell = firstCell : Me.LastCell = lastCell
        End Sub

        Public Sub [Select]()
            SelectBlock(0, Grid.Count - 1, 0, Integer.MaxValue)
        End Sub

        ''' <summary>Joins the selected cells of each selected row into one cell.</summary>
        Public Sub MergeCells()
            For r As Integer = FirstRow To LastRow
                Dim cells As List(Of TableCell) = Grid(r)
                Dim last As Integer = Math.Min(LastCell, cells.Count - 1)
                For c As Integer = last To FirstCell + 1 Step -1
                    cells(FirstCell).ColumnSpan += cells(c).ColumnSpan
                    cells.RemoveAt(c)
                Next
            Next
            SelectBlock(Row, Row, Cell, Cell)
        End Sub

        ''' <summary>Splits the merged cell at the input position back into single cells.</summary>
        Public Sub SplitCells()
            Dim cells As List(Of TableCell) = Grid(Row)
            Dim span As Integer = cells(Cell).ColumnSpan
            cells(Cell).ColumnSpan = 1
            cells.InsertRange(Cell + 1, NewRow(span - 1))
        End Sub

        ''' <summary>Splits the table above or below the input row; the rows split off become a new table.</summary>
        Public Sub Split(ByVal position As TableAddPosition)
            Dim at As Integer = If(position = TableAddPosition.Before, Row, Row + 1)
            If at = 0 OrElse at = Grid.Count Then Return
            Dim other As New Table(_tables, 0, 0)
            If position = TableAddPosition.Before Then
                other.Grid.AddRange(Grid.GetRange(0, at))
                Grid.RemoveRange(0, at)
                Row = 0
                _tables.Insert(_tables.IndexOf(Me), other)
            Else
                other.Grid.AddRange(Grid.GetRange(at, Grid.Count - at))
                Grid.RemoveRange(at, Grid.Count - at)
                _tables.Insert(_tables.IndexOf(Me) + 1, other)
            End If
            SelectBlock(Row, Row, Cell, Cell)
        End Sub
    End Class

    Public Class TableRowCollection
        Private ReadOnly _table As Table

        Friend Sub New(ByVal table As Table)
            _table = table
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _table.Grid.Count
            End Get
        End Property

        Public Sub Add(ByVal position As TableAddPosition, ByVal count As Integer)
            Dim at As Integer = If(position = TableAddPosition.Before, _table.Row, _table.Row + 1)
            For i As Integer = 1 To count
                _table.Grid.Insert(at, Table.NewRow(_table.Columns.Count))
            Next
            If position = TableAddPosition.Before Then _table.Row += count
        End Sub

        ''' <summary>Removes the rows of the selection.</summary>
        Public Sub Remove()
            If _table.LastRow >= _table.Grid.Count - 1 AndAlso _table.FirstRow = 0 Then Throw New InvalidOperationException("The last row can't be removed.")
            _table.Grid.RemoveRange(_table.FirstRow, Math.Min(_table.LastRow, _table.Grid.Count - 1) - _table.FirstRow + 1)
            _table.Row = _table.FirstRow
            _table.SelectBlock(_table.Row, _table.Row, _table.Cell, _table.Cell)
        End Sub

        Public ReadOnly Property GetItem As TablePart
            Get
                Return New TablePart(Sub() _table.SelectBlock(_table.Row, _table.Row, 0, Integer.MaxValue))
            End Get
        End Property
    End Class

    Public Class TableColumnCollection
        Private ReadOnly _table As Table

        Friend Sub New(ByVal table As Table)
            _table = table
        End Sub

        ''' <summary>The widest row's count of columns, counting what merged cells span.</summary>
        Public ReadOnly Property Count As Integer
            Get
                Return _table.Grid.Max(Function(r) r.Sum(Function(c) c.ColumnSpan))
            End Get
        End Property

        Public Sub Add(ByVal position As TableAddPosition)
            Dim at As Integer = If(position = TableAddPosition.Before, _table.Cell, _table.Cell + 1)
            For Each cells As List(Of TableCell) In _table.Grid
                cells.Insert(Math.Min(at, cells.Count), New TableCell())
            Next
            If position = TableAddPosition.Before Then _table.Cell += 1
        End Sub

        ''' <summary>Removes the column of the input position from every row.</summary>
        Public Sub Remove()
            If Count = 1 Then Throw New InvalidOperationException("The last column can't be removed.")
            For Each cells As List(Of TableCell) In _table.Grid
                If _table.Cell < cells.Count Then cells.RemoveAt(_table.Cell)
            Next
            _table.SelectBlock(_table.Row, _table.Row, _table.Cell, _table.Cell)
        End Sub

        Public ReadOnly Property GetItem As TablePart
            Get
                Return New TablePart(Sub() _table.SelectBlock(0, _table.Grid.Count - 1, _table.Cell, _table.Cell))
            End Get
        End Property
    End Class

    Public Class TableCellCollection
        Private ReadOnly _table As Table

        Friend Sub New(ByVal table As Table)
            _table = table
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _table.Grid.Sum(Function(r) r.Count)
            End Get
        End Property

        ''' <summary>Removes the cell of the input position; the cells right of it shift left.</summary>
        Public Sub Remove()
            Dim cells As List(Of TableCell) = _table.Grid(_table.Row)
            If cells.Count = 1 Then Throw New InvalidOperationException("The last cell of a row can't be removed.")
            cells.RemoveAt(_table.Cell)
            _table.SelectBlock(_table.Row, _table.Row, _table.Cell, _table.Cell)
        End Sub

        Public ReadOnly Property GetItem As TablePart
            Get
                Return New TablePart(Sub() _table.SelectBlock(_table.Row, _table.Row, _table.Cell, _table.Cell))
            End Get
        End Property
    End Class

    Public Class TableCell
        Public Property ColumnSpan As Integer = 1
    End Class

    ''' <summary>The row, column or cell at the input position; Select makes it the selection.</summary>
    Public Class TablePart
        Private ReadOnly _select As Action

        Friend Sub New(ByVal [select] As Action)
            _select = [select]
        End Sub

        Public Sub [Select]()
            _select()
        End Sub
    End Class

    Public Class TextFrame
        Public Sub New(ByVal size As Size)
            Me.Size = size
        End Sub

        Public Property Size As Size
    End Class

    ''' <summary>The text frames; the one at hand is the one last inserted.</summary>
    Public Class TextFrameCollection
        Inherits List(Of TextFrame)

        ''' <summary>
        ''' Alignment, textPosition and mode are ignored and True comes back on every call: the
        ''' frame is only appended to the list and is not placed in the text, unlike the component.
        ''' </summary>
        Public Overloads Function Add(ByVal frame As TextFrame, ByVal alignment As HorizontalAlignment, ByVal textPosition As Integer, ByVal mode As TextFrameInsertionMode) As Boolean
            Add(frame)
            Return True
        End Function

        Public Function GetItem() As TextFrame
            Return If(Count = 0, Nothing, Me(Count - 1))
        End Function
    End Class

    Public Class Image
        Public Property FileName As String = ""
        Public Property Size As Size
    End Class

    ''' <summary>The images; the one at hand is the one last inserted.</summary>
    Public Class ImageCollection
        Inherits List(Of Image)

        ''' <summary>Asks for an image file and inserts it.</summary>
        Public Overloads Function Add() As Boolean
            Return Add(New Image(), HorizontalAlignment.Left, -1, ImageInsertionMode.DisplaceText)
        End Function

        ''' <summary>Inserts the image; one with no file asks for it.</summary>
        Public Overloads Function Add(ByVal image As Image, ByVal alignment As HorizontalAlignment, ByVal textPosition As Integer, ByVal mode As ImageInsertionMode) As Boolean
            ' Alignment, textPosition and mode are ignored here: the image is only appended with
            ' its file's pixel size and is not placed in the text, whereas the component inserts
            ' it at the given position.
            If image.FileName = "" Then
                Using dialog As New OpenFileDialog() With {.Filter = "Images|*.bmp;*.gif;*.jpg;*.jpeg;*.png;*.tif;*.tiff|All Files|*.*"}
                    If dialog.ShowDialog() <> DialogResult.OK Then Return False
                    image.FileName = dialog.FileName
                End Using
            End If
            Using picture As System.Drawing.Image = System.Drawing.Image.FromFile(image.FileName)
                image.Size = picture.Size
            End Using
            Add(image)
            Return True
        End Function

        Public Function GetItem() As Image
            Return If(Count = 0, Nothing, Me(Count - 1))
        End Function
    End Class

End Namespace
