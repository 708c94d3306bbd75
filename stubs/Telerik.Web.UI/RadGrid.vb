' Stand-in for Telerik UI for ASP.NET AJAX (no registry serves it): RadGrid with template columns.
' It raises NeedDataSource when it needs data (first request, Rebind()), filters, sorts and pages the
' DataTable it is handed as a DataView would, and keeps each row's data keys in view state so that
' the rows, and the controls in them, are recreated on a postback.
' Filtering is by the text box of a column that posts back on filter (AutoPostBackOnFilter, Contains);
' columns whose filtering needs Telerik's filter menu are left out of the stand-in.
Namespace Telerik.Web.UI

    Public Class RadGrid
        Inherits WebControl
        Implements INamingContainer, IPostBackEventHandler, IPostBackDataHandler

        Private _keys As New List(Of Object())
        Private _itemCount As Integer
        Private _needsData As Boolean

        Public Property Skin As String
        Public Property AutoGenerateColumns As Boolean
        Public Property ShowStatusBar As Boolean
        Public Property EnableLinqExpressions As Boolean
        Public Property AllowPaging As Boolean
        Public Property AllowSorting As Boolean
        Public Property AllowFilteringByColumn As Boolean
        Public Property PageSize As Integer = 10
        Public Property CurrentPageIndex As Integer
        Public Property DataSource As Object
        Public ReadOnly Property MasterTableView As New GridTableView
        Public ReadOnly Property GroupingSettings As New GridGroupingSettings
        Public ReadOnly Property ClientSettings As New GridClientSettings
        Public ReadOnly Property FilterMenu As New GridFilterMenu

        Public Event NeedDataSource(sender As Object, e As GridNeedDataSourceEventArgs)
        Public Event ItemCommand(sender As Object, e As GridCommandEventArgs)

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Private ReadOnly Property Columns As GridColumnCollection
            Get
                Return MasterTableView.Columns
            End Get
        End Property

        Private ReadOnly Property PageCount As Integer
            Get
                Return If(AllowPaging, Math.Max(1, CInt(Math.Ceiling(_itemCount / PageSize))), 1)
            End Get
        End Property

        Public Sub Rebind()
            _needsData = True
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            EnsureChildControls()
        End Sub

        Protected Overrides Sub CreateChildControls()
            Controls.Clear()
            For Each keys In _keys
                AddItem(Nothing, keys)
            Next
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            Page.RegisterRequiresPostBack(Me)
            If _needsData OrElse Not Page.IsPostBack Then BindItems()
        End Sub

        Private Sub BindItems()
            RaiseEvent NeedDataSource(Me, New GridNeedDataSourceEventArgs)
            Dim table = CType(DataSource, DataTable)
            table.CaseSensitive = GroupingSettings.CaseSensitive
            Dim filters = From column In Columns Where column.CurrentFilterValue <> ""
                          Select "[" & column.DataField & "] LIKE '%" & String.Concat(column.CurrentFilterValue.Select(AddressOf EscapeLike)) & "%'"
            Dim view As New DataView(table, String.Join(" AND ", filters), MasterTableView.SortExpressions.GetSortString(), DataViewRowState.CurrentRows)
            _itemCount = view.Count
            CurrentPageIndex = Math.Max(0, Math.Min(CurrentPageIndex, PageCount - 1))
            Dim first = If(AllowPaging, CurrentPageIndex * PageSize, 0)
            Dim last = If(AllowPaging, Math.Min(first + PageSize, _itemCount), _itemCount) - 1
            Controls.Clear()
            _keys.Clear()
            For index = first To last
                Dim row = view(index)
                Dim keys = MasterTableView.DataKeyNames.Select(Function(name) row(name)).ToArray()
                _keys.Add(keys)
                AddItem(row, keys).DataBind()
            Next
            ChildControlsCreated = True
        End Sub

        ' A character of a filter text, taken literally in a DataView LIKE pattern.
        Private Shared Function EscapeLike(character As Char) As String
            If character = "'"c Then Return "''"
            If "[]*%".Contains(character) Then Return "[" & character & "]"
            Return character
        End Function

        Private Function AddItem(dataItem As Object, keys As Object()) As GridDataItem
            Dim item As New GridDataItem(MasterTableView, dataItem, keys, Controls.Count) With {.ID = "i" & Controls.Count}
            Controls.Add(item)
            For Each column In Columns
                Dim cell As New TableCell
                cell.ApplyStyle(column.ItemStyle)
                item.Cells.Add(cell)
                column.ItemTemplate.InstantiateIn(cell)
            Next
            Return item
        End Function

        Protected Overrides Function OnBubbleEvent(source As Object, args As EventArgs) As Boolean
            If TypeOf args IsNot GridCommandEventArgs Then Return False
            RaiseEvent ItemCommand(Me, CType(args, GridCommandEventArgs))
            Return True
        End Function

        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            Dim parts = eventArgument.Split("$"c)
            If parts(0) = "Page" Then CurrentPageIndex = CInt(parts(1))
            If parts(0) = "Sort" Then
                Dim expressions = MasterTableView.SortExpressions.Expressions
                Dim current = expressions.FirstOrDefault()
                expressions.Clear()
                If current = parts(1) & " ASC" Then
                    expressions.Add(parts(1) & " DESC")
                ElseIf current <> parts(1) & " DESC" Then
                    expressions.Add(parts(1) & " ASC")
                End If
            End If
            Rebind()
        End Sub

        ' Takes the typed filter texts; a change applies them from the first page.
        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim changed = False
            For Each column In Columns
                Dim text = postCollection(UniqueID & "$" & column.UniqueName)
                If text IsNot Nothing AndAlso text <> column.CurrentFilterValue Then
                    column.CurrentFilterValue = text
                    changed = True
                End If
            Next
            Return changed
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            CurrentPageIndex = 0
            Rebind()
        End Sub

        Protected Overrides Function SaveViewState() As Object
            Return New Object() {MyBase.SaveViewState(), AllowPaging, PageSize, CurrentPageIndex, _itemCount, _keys.ToArray(),
                MasterTableView.SortExpressions.Expressions.ToArray(),
                Columns.Select(Function(column) column.Visible).ToArray(),
                Columns.Select(Function(column) column.CurrentFilterValue).ToArray()}
        End Function

        Protected Overrides Sub LoadViewState(savedState As Object)
            Dim state = CType(savedState, Object())
            MyBase.LoadViewState(state(0))
            AllowPaging = state(1)
            PageSize = state(2)
            CurrentPageIndex = state(3)
            _itemCount = state(4)
            _keys = New List(Of Object())(CType(state(5), Object()()))
            MasterTableView.SortExpressions.Expressions.AddRange(state(6))
            For index = 0 To Columns.Count - 1
                Columns(index).Visible = state(7)(index)
                Columns(index).CurrentFilterValue = state(8)(index)
            Next
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            Dim visibleColumns = Columns.Where(Function(column) column.Visible).ToList()
            writer.RenderBeginTag(HtmlTextWriterTag.Table)
            writer.RenderBeginTag(HtmlTextWriterTag.Tr)
            For Each column In visibleColumns
                column.HeaderStyle.AddAttributesToRender(writer)
                writer.RenderBeginTag(HtmlTextWriterTag.Th)
                If AllowSorting AndAlso Not String.IsNullOrEmpty(column.SortExpression) Then
                    writer.AddAttribute("href", Page.ClientScript.GetPostBackClientHyperlink(Me, "Sort$" & column.SortExpression))
                    writer.RenderBeginTag(HtmlTextWriterTag.A)
                    writer.WriteEncodedText(column.HeaderText)
                    writer.RenderEndTag()
                Else
                    writer.WriteEncodedText(column.HeaderText)
                End If
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
            If AllowFilteringByColumn Then
                writer.RenderBeginTag(HtmlTextWriterTag.Tr)
                For Each column In visibleColumns
                    writer.RenderBeginTag(HtmlTextWriterTag.Td)
                    If column.AllowFiltering AndAlso column.AutoPostBackOnFilter Then
                        writer.AddAttribute("name", UniqueID & "$" & column.UniqueName)
                        writer.AddAttribute("value", column.CurrentFilterValue)
                        writer.AddAttribute("onchange", Page.ClientScript.GetPostBackEventReference(Me, "Filter"))
                        If Not column.FilterControlWidth.IsEmpty Then writer.AddStyleAttribute("width", column.FilterControlWidth.ToString())
                        writer.RenderBeginTag(HtmlTextWriterTag.Input)
                        writer.RenderEndTag()
                    End If
                    writer.RenderEndTag()
                Next
                writer.RenderEndTag()
            End If
            For Each item As GridDataItem In Controls
                For index = 0 To Columns.Count - 1
                    item.Cells(index).Visible = Columns(index).Visible
                Next
                item.RenderControl(writer)
            Next
            If AllowPaging AndAlso _itemCount > PageSize Then RenderPager(writer, visibleColumns.Count)
            writer.RenderEndTag()
        End Sub

        ' The advanced pager: previous and next, the page numbers, and "N items in M pages".
        Private Sub RenderPager(writer As HtmlTextWriter, columnCount As Integer)
            writer.RenderBeginTag(HtmlTextWriterTag.Tr)
            writer.AddAttribute("colspan", columnCount.ToString())
            writer.RenderBeginTag(HtmlTextWriterTag.Td)
            RenderPageLink(writer, "&lt;", CurrentPageIndex - 1)
            For index = 0 To PageCount - 1
                RenderPageLink(writer, (index + 1).ToString(), index)
            Next
            RenderPageLink(writer, "&gt;", CurrentPageIndex + 1)
            writer.Write(" {0} items in {1} pages", _itemCount, PageCount)
            writer.RenderEndTag()
            writer.RenderEndTag()
        End Sub

        Private Sub RenderPageLink(writer As HtmlTextWriter, text As String, pageIndex As Integer)
            If pageIndex = CurrentPageIndex OrElse pageIndex < 0 OrElse pageIndex >= PageCount Then
                writer.Write(" <span>{0}</span>", text)
            Else
                writer.Write(" <a href=""{0}"">{1}</a>", Page.ClientScript.GetPostBackClientHyperlink(Me, "Page$" & pageIndex), text)
            End If
        End Sub
    End Class

    Public Class GridTableView
        Public Property DataKeyNames As String()
        Public Property ClientDataKeyNames As String()
        Public ReadOnly Property PagerStyle As New GridPagerStyle
        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property SortExpressions As New GridSortExpressionCollection

        Public Function GetColumn(columnUniqueName As String) As GridTemplateColumn
            Return Columns.First(Function(column) column.UniqueName = columnUniqueName)
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridTemplateColumn)
    End Class

    Public Class GridTemplateColumn
        Public Property ItemTemplate As ITemplate
        Public Property UniqueName As String
        Public Property DataField As String
        Public Property DataType As Type
        Public Property HeaderText As String
        Public Property SortExpression As String
        Public Property Visible As Boolean = True
        Public Property AllowFiltering As Boolean = True
        Public Property AutoPostBackOnFilter As Boolean
        Public Property CurrentFilterFunction As GridKnownFunction
        Public Property CurrentFilterValue As String = ""
        Public Property FilterControlWidth As Unit
        Public ReadOnly Property HeaderStyle As New TableItemStyle
        Public ReadOnly Property ItemStyle As New TableItemStyle
    End Class

    Public Enum GridKnownFunction
        Contains
    End Enum

    ' Sort expressions such as "FullName DESC".
    Public Class GridSortExpressionCollection
        Friend ReadOnly Expressions As New List(Of String)

        Public Sub Clear()
            Expressions.Clear()
        End Sub

        Public Sub AddSortExpression(expression As String)
            Expressions.Add(expression)
        End Sub

        Public Function GetSortString() As String
            Return String.Join(", ", Expressions)
        End Function
    End Class

    Public Class GridItem
        Inherits TableRow
        Implements INamingContainer, IDataItemContainer

        Public ReadOnly Property DataItem As Object Implements IDataItemContainer.DataItem
        Public ReadOnly Property DataItemIndex As Integer Implements IDataItemContainer.DataItemIndex
        Public ReadOnly Property DisplayIndex As Integer Implements IDataItemContainer.DisplayIndex

        Public Sub New(dataItem As Object, index As Integer)
            Me.DataItem = dataItem
            DataItemIndex = index
            DisplayIndex = index
        End Sub
    End Class

    Public Class GridDataItem
        Inherits GridItem

        Private ReadOnly _tableView As GridTableView
        Private ReadOnly _keys As Object()

        Public Sub New(tableView As GridTableView, dataItem As Object, keys As Object(), index As Integer)
            MyBase.New(dataItem, index)
            _tableView = tableView
            _keys = keys
        End Sub

        Public Function GetDataKeyValue(keyName As String) As Object
            Return _keys(Array.IndexOf(_tableView.DataKeyNames, keyName))
        End Function

        Protected Overrides Function OnBubbleEvent(source As Object, args As EventArgs) As Boolean
            If TypeOf args IsNot CommandEventArgs Then Return False
            RaiseBubbleEvent(Me, New GridCommandEventArgs(Me, CType(args, CommandEventArgs)))
            Return True
        End Function
    End Class

    Public Class GridCommandEventArgs
        Inherits CommandEventArgs

        Public ReadOnly Property Item As GridItem

        Public Sub New(item As GridItem, e As CommandEventArgs)
            MyBase.New(e)
            Me.Item = item
        End Sub
    End Class

    Public Class GridNeedDataSourceEventArgs
        Inherits EventArgs
    End Class

    Public Class GridPagerStyle
        Public Property Mode As GridPagerMode
    End Class

    Public Enum GridPagerMode
        Advanced
    End Enum

    Public Class GridGroupingSettings
        Public Property CaseSensitive As Boolean = True
    End Class

    Public Class GridClientSettings
        Public Property AllowColumnsReorder As Boolean
        Public Property ReorderColumnsOnClient As Boolean
        Public Property ColumnsReorderMethod As GridColumnsReorderMethod
        Public Property EnableRowHoverStyle As Boolean
        Public ReadOnly Property Selecting As New GridSelecting
        Public ReadOnly Property Resizing As New GridResizing

        Public Enum GridColumnsReorderMethod
            Reorder
        End Enum
    End Class

    Public Class GridSelecting
        Public Property AllowRowSelect As Boolean
    End Class

    Public Class GridResizing
        Public Property AllowResizeToFit As Boolean
        Public Property AllowColumnResize As Boolean
        Public Property AllowRowResize As Boolean
        Public Property ResizeGridOnColumnResize As Boolean
        Public Property ClipCellContentOnResize As Boolean
        Public Property EnableRealTimeResize As Boolean
    End Class

    Public Class GridFilterMenu
        Public Property Skin As String
        Public Property EnableTheming As Boolean
        Public ReadOnly Property CollapseAnimation As New AnimationSettings
    End Class

End Namespace
