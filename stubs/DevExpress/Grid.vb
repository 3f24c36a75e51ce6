' Stand-in for the DevExpress WinForms suite: the data grid. GridControl is a UserControl holding a
' DataGridView (built from the MainView's GridColumns) and a footer strip for the Sum summaries;
' ExportToXls writes an Excel 97-2003 file through NPOI (HSSF); ShowPrintPreview opens the
' stand-in preview window of Preview.vb.

Imports System.ComponentModel
Imports System.IO
Imports NPOI.HSSF.UserModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.Data

    ''' <summary>The kind of total a summary item computes; the project uses Sum only.</summary>
    Public Enum SummaryItemType
        None
        Sum
    End Enum

End Namespace

Namespace DevExpress.XtraGrid

    ''' <summary>A total of one field (shown in the footer when it belongs to a column).</summary>
    Public Class GridSummaryItem
        Public Sub New()
        End Sub

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType)
            Me.SummaryType = summaryType
        End Sub

        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
    End Class

    ''' <summary>A column footer's total; it sums the column's own field.</summary>
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType)
            MyBase.New(summaryType)
        End Sub
    End Class

    ''' <summary>A total per group of rows; stored only (the stand-in grid does not group).</summary>
    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String,
                       showInGroupColumnFooter As GridColumn, displayFormat As String)
            MyBase.New(summaryType)
            Me.FieldName = If(fieldName, "")
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
            Me.DisplayFormat = If(displayFormat, "")
        End Sub

        Public Property ShowInGroupColumnFooter As GridColumn
    End Class

    Public Class GridSummaryItemCollection
        Inherits DevExpress.Utils.ItemCollection(Of GridSummaryItem)
    End Class

    Public Class ViewCollection
        Inherits DevExpress.Utils.ItemCollection(Of BaseView)
    End Class

    Public Class RepositoryItemCollection
        Inherits DevExpress.Utils.ItemCollection(Of RepositoryItem)
    End Class

    ''' <summary>A button of the grid's record navigator (stored only; no navigator is shown).</summary>
    Public Class NavigatorButton
        Public Property Enabled As Boolean = True
    End Class

    Public Class NavigatorButtons
        Public ReadOnly Property Edit As New NavigatorButton
        Public ReadOnly Property Remove As New NavigatorButton
    End Class

    Public Class GridNavigator
        Public ReadOnly Property Buttons As New NavigatorButtons
    End Class

    ''' <summary>
    ''' The grid: a DataGridView bound to DataSource whose columns come from the MainView's visible
    ''' GridColumns, with a footer strip for the columns' Sum items.
    ''' </summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly grid As New DataGridView
        Private ReadOnly footer As New Panel
        Private dataSourceValue As Object
        Private mainViewValue As BaseView
        Private initializing As Boolean
        Private footerPending As Boolean

        Public Sub New()
            grid.Name = "Grid"
            grid.Dock = DockStyle.Fill
            grid.AutoGenerateColumns = False
            grid.AllowUserToAddRows = False
            grid.AllowUserToDeleteRows = False
            grid.AllowUserToResizeRows = False
            grid.MultiSelect = False
            grid.RowHeadersWidth = 24
            grid.BackgroundColor = SystemColors.Window
            footer.Name = "Footer"
            footer.Dock = DockStyle.Bottom
            footer.Visible = False
            footer.BackColor = SystemColors.Control
            Controls.Add(grid)
            Controls.Add(footer)
            AddHandler grid.Click, Sub(s, e) OnClick(e)
            AddHandler grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler grid.CellFormatting, AddressOf Grid_CellFormatting
            AddHandler grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler grid.ColumnWidthChanged, Sub(s, e) FooterChanged()
            AddHandler grid.Scroll, Sub(s, e) FooterChanged()
        End Sub

        ''' <summary>The list shown (a BindingSource in the designers).</summary>
        Public Property DataSource As Object
            Get
                Return dataSourceValue
            End Get
            Set(value As Object)
                Dim oldList = TryCast(dataSourceValue, IBindingList)
                If oldList IsNot Nothing Then RemoveHandler oldList.ListChanged, AddressOf List_Changed
                dataSourceValue = value
                Dim newList = TryCast(value, IBindingList)
                If newList IsNot Nothing Then AddHandler newList.ListChanged, AddressOf List_Changed
                If Not initializing Then BuildColumns()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return mainViewValue
            End Get
            Set(value As BaseView)
                mainViewValue = value
                If value IsNot Nothing AndAlso value.GridControl Is Nothing Then value.GridControl = Me
                If Not initializing Then BuildColumns()
            End Set
        End Property

        Public ReadOnly Property ViewCollection As New ViewCollection
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property EmbeddedNavigator As New GridNavigator

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            BuildColumns()
        End Sub

        ''' <summary>Shows the data source's current content again (and the footer's totals).</summary>
        Public Sub RefreshDataSource()
            Dim bs = TryCast(dataSourceValue, BindingSource)
            If bs IsNot Nothing Then bs.ResetBindings(False) Else grid.Refresh()
            FooterChanged()
        End Sub

        ''' <summary>Writes the visible columns' captions and every row's shown values to an .xls file.</summary>
        Public Sub ExportToXls(ByVal filePath As String)
            CommitEdits()
            Dim cols = VisibleColumns()
            Dim book As New HSSFWorkbook
            Dim sheet = book.CreateSheet("Sheet1")
            Dim header = sheet.CreateRow(0)
            For i = 0 To cols.Count - 1
                header.CreateCell(i).SetCellValue(cols(i).DisplayCaption)
            Next
            Dim r = 1
            For Each item In RowItems()
                Dim row = sheet.CreateRow(r)
                For i = 0 To cols.Count - 1
                    Dim v = CellValue(cols(i), item)
                    If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                    Dim cell = row.CreateCell(i)
                    If TypeOf v Is Boolean Then
                        cell.SetCellValue(CBool(v))
                    ElseIf IsNumber(v) Then
                        cell.SetCellValue(Convert.ToDouble(v))
                    Else
                        cell.SetCellValue(Convert.ToString(v))
                    End If
                Next
                r += 1
            Next
            Using fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                book.Write(fs)
            End Using
            book.Close()
        End Sub

        ''' <summary>Opens the preview window showing the grid as pages (modal).</summary>
        Public Sub ShowPrintPreview()
            CommitEdits()
            Using f As New DevExpress.XtraPrinting.GridPrintPreviewForm(Me)
                f.ShowDialog(FindForm())
            End Using
        End Sub

        Protected Overrides Sub OnValidated(e As EventArgs)
            ' Pending cell edits reach the DataRow before the form's Validated handler saves.
            CommitEdits()
            MyBase.OnValidated(e)
        End Sub

        ''' <summary>Ends the cell edit and the current row's edit.</summary>
        Friend Sub CommitEdits()
            If grid.IsCurrentCellInEditMode Then grid.EndEdit()
            Dim cm = CurrencyManagerOf()
            If cm IsNot Nothing AndAlso cm.Count > 0 Then cm.EndCurrentEdit()
        End Sub

        Private Function CurrencyManagerOf() As CurrencyManager
            Dim provider = TryCast(dataSourceValue, ICurrencyManagerProvider)
            If provider IsNot Nothing Then Return provider.CurrencyManager
            If dataSourceValue IsNot Nothing AndAlso BindingContext IsNot Nothing Then
                Return TryCast(BindingContext(dataSourceValue), CurrencyManager)
            End If
            Return Nothing
        End Function

        ''' <summary>The focused row's list item (a DataRowView for a DataTable), Nothing when none.</summary>
        Friend Function CurrentItem() As Object
            Dim cm = CurrencyManagerOf()
            If cm Is Nothing OrElse cm.Count = 0 OrElse cm.Position < 0 Then Return Nothing
            Return cm.Current
        End Function

        Friend Function RowItems() As IList
            If dataSourceValue Is Nothing Then Return New ArrayList
            Return If(TryCast(ListBindingHelper.GetList(dataSourceValue), IList), New ArrayList)
        End Function

        Friend Function VisibleColumns() As List(Of GridColumn)
            Dim view = TryCast(mainViewValue, GridView)
            If view Is Nothing Then Return New List(Of GridColumn)
            Return view.Columns.Where(Function(c) c.Visible).
                OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).ToList()
        End Function

        ''' <summary>The raw value of field in a list item.</summary>
        Friend Shared Function FieldValue(item As Object, field As String) As Object
            If item Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Dim prop = TypeDescriptor.GetProperties(item).Find(field, True)
            If prop Is Nothing Then Return Nothing
            Return prop.GetValue(item)
        End Function

        ''' <summary>The value a cell shows: a lookup column's display text, otherwise the field's value.</summary>
        Friend Function CellValue(col As GridColumn, item As Object) As Object
            Dim v = FieldValue(item, col.FieldName)
            Dim lookup = TryCast(col.ColumnEdit, RepositoryItemLookUpEditBase)
            If lookup IsNot Nothing Then Return If(lookup.GetDisplayText(v), "")
            Return v
        End Function

        ''' <summary>A cell's shown value as text.</summary>
        Friend Function CellText(col As GridColumn, item As Object) As String
            Dim v = CellValue(col, item)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            Return Convert.ToString(v)
        End Function

        ''' <summary>The footer text of a column: its Sum items' totals, "" when it has none.</summary>
        Friend Function FooterText(col As GridColumn) As String
            For Each s In col.Summary
                If s.SummaryType = DevExpress.Data.SummaryItemType.Sum Then
                    Dim total As Double = 0
                    For Each item In RowItems()
                        Dim v = FieldValue(item, col.FieldName)
                        If v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then total += Convert.ToDouble(v)
                    Next
                    Return String.Format(GridLocalizer.Active.GetLocalizedString(GridStringId.MenuFooterSumFormat), total)
                End If
            Next
            Return ""
        End Function

        ''' <summary>The font the rows are drawn in; the footer and the printed rows use it too.</summary>
        Friend ReadOnly Property RowFont As Font
            Get
                Return If(grid.DefaultCellStyle.Font, grid.Font)
            End Get
        End Property

        Friend ReadOnly Property ShowsFooter As Boolean
            Get
                Dim view = TryCast(mainViewValue, GridView)
                Return view IsNot Nothing AndAlso view.OptionsView.ShowFooter
            End Get
        End Property

        Friend Shared Function IsNumber(v As Object) As Boolean
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>(Re)creates the DataGridView's columns from the MainView and binds the data.</summary>
        Friend Sub BuildColumns()
            Dim view = TryCast(mainViewValue, GridView)
            grid.DataSource = Nothing
            grid.Columns.Clear()
            If view Is Nothing Then Return
            Dim props As PropertyDescriptorCollection = Nothing
            If dataSourceValue IsNot Nothing Then props = ListBindingHelper.GetListItemProperties(dataSourceValue)
            Dim viewReadOnly = view.OptionsBehavior.ReadOnly OrElse Not view.OptionsBehavior.Editable
            Dim anyEditable = False
            For Each col In VisibleColumns()
                Dim prop = If(props Is Nothing, Nothing, props.Find(col.FieldName, True))
                Dim isLookup = TypeOf col.ColumnEdit Is RepositoryItemLookUpEditBase
                Dim c As DataGridViewColumn
                If Not isLookup AndAlso prop IsNot Nothing AndAlso prop.PropertyType Is GetType(Boolean) Then
                    c = New DataGridViewCheckBoxColumn
                Else
                    c = New DataGridViewTextBoxColumn
                End If
                c.Name = col.Name
                c.DataPropertyName = col.FieldName
                c.HeaderText = col.DisplayCaption
                c.Width = col.Width
                c.Tag = col
                c.ReadOnly = viewReadOnly OrElse isLookup OrElse Not col.OptionsColumn.AllowEdit OrElse col.OptionsColumn.ReadOnly
                If Not c.ReadOnly Then anyEditable = True
                grid.Columns.Add(c)
            Next
            grid.SelectionMode = If(anyEditable, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
            footer.Height = RowFont.Height + 8
            footer.Visible = view.OptionsView.ShowFooter
            grid.DataSource = dataSourceValue
            FooterChanged()
        End Sub

        Private Sub Grid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.ColumnIndex < 0 Then Return
            Dim col = TryCast(grid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim lookup = If(col Is Nothing, Nothing, TryCast(col.ColumnEdit, RepositoryItemLookUpEditBase))
            If lookup Is Nothing Then Return
            e.Value = If(lookup.GetDisplayText(e.Value), "")
            e.FormattingApplied = True
        End Sub

        Private Sub List_Changed(sender As Object, e As ListChangedEventArgs)
            FooterChanged()
        End Sub

        ''' <summary>The footer is laid out again once the pending changes are in (one BeginInvoke).</summary>
        Private Sub FooterChanged()
            If Not ShowsFooter OrElse Not IsHandleCreated OrElse footerPending Then Return
            footerPending = True
            BeginInvoke(New MethodInvoker(Sub()
                                              footerPending = False
                                              If Not IsDisposed Then UpdateFooter()
                                          End Sub))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            FooterChanged()
        End Sub

        ''' <summary>The footer: one label per column with a Sum item, under that column, showing its total.
        ''' A total wider than its column (Mono's fonts are wider than the designer's) takes room from the right.</summary>
        Private Sub UpdateFooter()
            Dim x = If(grid.RowHeadersVisible, grid.RowHeadersWidth, 0) - grid.HorizontalScrollingOffset
            Dim nextLeft = x
            Dim used As New HashSet(Of String)
            For Each c As DataGridViewColumn In grid.Columns
                If Not c.Visible Then Continue For
                Dim col = TryCast(c.Tag, GridColumn)
                Dim text = If(col Is Nothing, "", FooterText(col))
                Dim key = If(c.Name = "", "Column" & c.Index, c.Name)
                If text <> "" Then
                    Dim lab = TryCast(footer.Controls(key), Label)
                    If lab Is Nothing Then
                        lab = New Label With {.Name = key, .AutoSize = False, .AutoEllipsis = True,
                                              .TextAlign = ContentAlignment.MiddleLeft, .Font = RowFont}
                        footer.Controls.Add(lab)
                    End If
                    Dim left = Math.Max(x + 2, nextLeft)
                    Dim width = Math.Max(c.Width - 4, TextRenderer.MeasureText(text, lab.Font).Width)
                    lab.Bounds = New Rectangle(left, 0, width, footer.Height)
                    nextLeft = left + width
                    If lab.Text <> text Then lab.Text = text
                    used.Add(key)
                End If
                x += c.Width
            Next
            For Each lab In footer.Controls.Cast(Of Control)().Where(Function(l) Not used.Contains(l.Name)).ToArray()
                lab.Dispose()
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property TabStop As Boolean = True
    End Class

    ''' <summary>A column of a GridView: the field it shows, its caption, place and width.</summary>
    Public Class GridColumn
        Inherits Component

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property Summary As New DevExpress.XtraGrid.GridSummaryItemCollection

        ''' <summary>The header text: the Caption, or the field name when no caption is set.</summary>
        Friend ReadOnly Property DisplayCaption As String
            Get
                Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
            End Get
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits DevExpress.Utils.ItemCollection(Of GridColumn)
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A view of a grid's data; the grid shows its MainView.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property GridControl As DevExpress.XtraGrid.GridControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.BuildColumns()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>How the focused cell is marked (stored only).</summary>
    Public Enum DrawFocusRectStyle
        CellFocus
        RowFocus
    End Enum

    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property ColumnFilterButton As New DevExpress.Utils.AppearanceObject
    End Class

    ''' <summary>The table view of a grid: its columns, options and the focused row.</summary>
    Public Class GridView
        Inherits BaseView

        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property GroupSummary As New DevExpress.XtraGrid.GridSummaryItemCollection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public Property FocusRectStyle As DrawFocusRectStyle

        ''' <summary>The DataRow of the focused row; Nothing when there is none.</summary>
        Public Function GetFocusedDataRow() As DataRow
            If GridControl Is Nothing Then Return Nothing
            Dim drv = TryCast(GridControl.CurrentItem(), DataRowView)
            Return If(drv Is Nothing, Nothing, drv.Row)
        End Function

        ''' <summary>The focused row's value of fieldName; Nothing when there is no focused row.</summary>
        Public Function GetFocusedRowCellValue(ByVal fieldName As String) As Object
            If GridControl Is Nothing Then Return Nothing
            Return DevExpress.XtraGrid.GridControl.FieldValue(GridControl.CurrentItem(), fieldName)
        End Function
    End Class

End Namespace
