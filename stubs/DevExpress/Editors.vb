' Stand-in for the DevExpress WinForms suite (a plain stand-in that lets the project's code run):
' the editors and the form, each a thin subclass of the nearest Windows Forms control. Every
' editor has EditValue plus an EditValueChanged event, so Binding("EditValue", ...) works both
' ways; EditValue holds what was set (Nothing, DBNull or a value).

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        Horizontal
    End Enum

    Public Enum ImageLocation
        [Default]
        MiddleCenter
    End Enum

    Friend Module EditValueHelper
        ''' <summary>True when a and b are the same value; numbers of different types compare by value.</summary>
        Friend Function ValuesEqual(a As Object, b As Object) As Boolean
            If Object.Equals(a, b) Then Return True
            If a Is Nothing OrElse b Is Nothing OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return False
            If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            Return False
        End Function

        Private Function IsNumber(v As Object) As Boolean
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        Friend Function IsNull(v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull
        End Function

        ''' <summary>
        ''' Writes an editor's EditValue to its bound row at once after a change made through the
        ''' control (typing, clicking, or code setting Text/Checked): Mono's Binding writes back only
        ''' on the control's own Validating, and its Form.Validate and BindingSource.EndEdit do not
        ''' pull values, so a value set without the editor ever having focus would be lost.
        ''' </summary>
        Friend Sub WriteBoundEditValue(c As Control)
            For Each b As Binding In c.DataBindings
                ' Every mode but Never is written back at once here, OnValidation included,
                ' whereas a Windows Forms Binding in OnValidation mode writes only when the
                ' control validates.
                If b.PropertyName <> "EditValue" OrElse b.DataSourceUpdateMode = DataSourceUpdateMode.Never Then Continue For
                Dim manager = b.BindingManagerBase
                If manager Is Nothing OrElse manager.Count = 0 OrElse manager.Position < 0 Then Continue For
                b.WriteValue()
            Next
        End Sub
    End Module

    ''' <summary>A form with DevExpress-style Appearance (reaching the form) and LookAndFeel (stored).</summary>
    Public Class XtraForm
        Inherits Form

        Private ReadOnly appearanceValue As AppearanceObject

        Public Sub New()
            appearanceValue = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return appearanceValue
            End Get
        End Property

        ''' <summary>
        ''' Only stored in this stub; nothing here reads it, so no skin or style reaches the form,
        ''' while in DevExpress the LookAndFeel settings decide how the form is painted.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    Public Class SimpleButton
        Inherits Button

        Private ReadOnly appearanceValue As AppearanceObject
        Private imageLocationValue As ImageLocation

        Public Sub New()
            appearanceValue = New AppearanceObject(Me)
        End Sub

        ''' <summary>The picture; it stands before the caption unless ImageLocation centres it.</summary>
        Public Shadows Property Image As Image
            Get
                Return MyBase.Image
            End Get
            Set(value As Image)
                MyBase.Image = value
                If value IsNot Nothing AndAlso imageLocationValue <> ImageLocation.MiddleCenter Then
                    TextImageRelation = TextImageRelation.ImageBeforeText
                End If
            End Set
        End Property

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return appearanceValue
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Property ImageLocation As ImageLocation
            Get
                Return imageLocationValue
            End Get
            Set(value As ImageLocation)
                imageLocationValue = value
                If value = ImageLocation.MiddleCenter Then
                    ImageAlign = ContentAlignment.MiddleCenter
                    TextImageRelation = TextImageRelation.Overlay
                End If
            End Set
        End Property
    End Class

    ''' <summary>A label that sizes itself to its text unless told otherwise.</summary>
    Public Class LabelControl
        Inherits Label

        Private ReadOnly appearanceValue As AppearanceObject
        Private autoSizeModeValue As LabelAutoSizeMode

        Public Sub New()
            appearanceValue = New AppearanceObject(Me)
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return appearanceValue
            End Get
        End Property

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return autoSizeModeValue
            End Get
            Set(value As LabelAutoSizeMode)
                autoSizeModeValue = value
                AutoSize = Image Is Nothing
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A text box whose EditValue follows its text (and the reverse). Subclasses change how a value
    ''' is shown (FormatEditValue) and read back from typed text (ParseText).
    ''' </summary>
    <DefaultBindingProperty("EditValue")>
    Public Class TextEdit
        Inherits TextBox

        Private editValueField As Object
        Private updatingText As Boolean
        Private ReadOnly propertiesValue As RepositoryItemTextEdit

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            propertiesValue = CreateProperties()
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit(Me)
        End Function

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return propertiesValue
            End Get
        End Property

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return editValueField
            End Get
            Set(value As Object)
                ' An equal value leaves the text alone (it may be half-typed).
                If Object.Equals(editValueField, value) Then Return
                editValueField = value
                ShowEditValue()
                OnEditValueChanged(EventArgs.Empty)
            End Set
        End Property

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        ''' <summary>Puts the text for EditValue into the box without reading it back.</summary>
        Protected Sub ShowEditValue()
            Dim t = FormatEditValue(editValueField)
            If MyBase.Text = t Then Return
            updatingText = True
            Try
                MyBase.Text = t
            Finally
                updatingText = False
            End Try
        End Sub

        Protected Overridable Function FormatEditValue(value As Object) As String
            If IsNull(value) Then Return ""
            Return Convert.ToString(value)
        End Function

        ''' <summary>The value for the typed text; False keeps EditValue as it is.</summary>
        Protected Overridable Function ParseText(text As String, ByRef value As Object) As Boolean
            value = text
            Return True
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not updatingText Then
                Dim v As Object = Nothing
                If ParseText(MyBase.Text, v) AndAlso Not Object.Equals(editValueField, v) Then
                    editValueField = v
                    OnEditValueChanged(EventArgs.Empty)
                    WriteBoundEditValue(Me)
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub
    End Class

    ''' <summary>A date box: EditValue is Nothing or a Date, shown in the culture's short date, with a calendar drop-down.</summary>
    Public Class DateEdit
        Inherits TextEdit

        Private ReadOnly dropButton As Button
        Private dropDown As ToolStripDropDown

        Public Sub New()
            Dim arrow As New Bitmap(9, 5)
            Using g = Graphics.FromImage(arrow)
                g.FillPolygon(Brushes.Black, {New Point(0, 0), New Point(8, 0), New Point(4, 4)})
            End Using
            dropButton = New Button With {.Image = arrow, .TabStop = False, .Cursor = Cursors.Default}
            Controls.Add(dropButton)
            PlaceButton()
            AddHandler dropButton.Click, Sub(s, e) ShowCalendar()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemDateEdit(Me)
        End Function

        Private Sub PlaceButton()
            If dropButton Is Nothing Then Return ' resized while the base text box is built
            Dim w = Math.Min(20, ClientSize.Width)
            dropButton.SetBounds(ClientSize.Width - w, 0, w, ClientSize.Height)
            dropButton.BringToFront()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            PlaceButton()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        ''' <summary>EditValue as a Date (Date.MinValue while empty).</summary>
        Public Property DateTime As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function FormatEditValue(value As Object) As String
            If TypeOf value Is Date Then Return CDate(value).ToShortDateString()
            Return MyBase.FormatEditValue(value)
        End Function

        Protected Overrides Function ParseText(text As String, ByRef value As Object) As Boolean
            If text.Trim() = "" Then
                value = Nothing
                Return True
            End If
            Dim d As Date
            If Date.TryParse(text, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, d) Then
                value = OnTheDay(d)
                Return True
            End If
            Return False
        End Function

        ''' <summary>The given day at EditValue's time of day: the box edits the date alone.</summary>
        Private Function OnTheDay(day As Date) As Date
            Return day.Date + If(TypeOf EditValue Is Date, CDate(EditValue).TimeOfDay, TimeSpan.Zero)
        End Function

        Protected Overrides Sub OnLeave(e As EventArgs)
            ShowEditValue()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowCalendar()
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>Opens a month calendar under the box; choosing a day sets the date of EditValue.</summary>
        Public Sub ShowCalendar()
            If dropDown IsNot Nothing Then dropDown.Close()
            Dim calendar As New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is Date Then calendar.SetDate(CDate(EditValue))
            Dim host As New ToolStripControlHost(calendar) With {.Margin = Padding.Empty, .Padding = Padding.Empty}
            dropDown = New ToolStripDropDown With {.Padding = Padding.Empty}
            dropDown.Items.Add(host)
            AddHandler calendar.DateSelected,
                Sub(s, e)
                    EditValue = OnTheDay(e.Start)
                    dropDown.Close()
                    Focus()
                End Sub
            dropDown.Show(Me, New Point(0, Height))
        End Sub
    End Class

    ''' <summary>A time box: EditValue is Nothing or a Date, shown in the culture's long time.</summary>
    Public Class TimeEdit
        Inherits TextEdit

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTimeEdit(Me)
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property

        ''' <summary>EditValue as a Date (Date.MinValue while empty).</summary>
        Public Property Time As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function FormatEditValue(value As Object) As String
            If TypeOf value Is Date Then Return CDate(value).ToLongTimeString()
            Return MyBase.FormatEditValue(value)
        End Function

        ''' <summary>A typed time keeps the date part of the current value.</summary>
        Protected Overrides Function ParseText(text As String, ByRef value As Object) As Boolean
            If text.Trim() = "" Then
                value = Nothing
                Return True
            End If
            Dim d As Date
            If Date.TryParse(text, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.NoCurrentDateDefault, d) Then
                Dim day = If(TypeOf EditValue Is Date, CDate(EditValue).Date, Date.Today)
                value = day + d.TimeOfDay
                Return True
            End If
            Return False
        End Function

        Protected Overrides Sub OnLeave(e As EventArgs)
            ShowEditValue()
            MyBase.OnLeave(e)
        End Sub
    End Class

    ''' <summary>A check box whose EditValue is a Boolean (or what was set: Nothing, DBNull).</summary>
    <DefaultBindingProperty("EditValue")>
    Public Class CheckEdit
        Inherits CheckBox

        Private editValueField As Object = False
        Private updating As Boolean
        Private ReadOnly propertiesValue As RepositoryItemCheckEdit

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            propertiesValue = New RepositoryItemCheckEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return propertiesValue
            End Get
        End Property

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return editValueField
            End Get
            Set(value As Object)
                Dim changed = Not Object.Equals(editValueField, value)
                editValueField = value
                updating = True
                Try
                    Checked = ToBoolean(value)
                Finally
                    updating = False
                End Try
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Shared Function ToBoolean(value As Object) As Boolean
            If IsNull(value) Then Return False
            Try
                Return CBool(value)
            Catch ex As InvalidCastException
                Return False
            End Try
        End Function

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Not updating AndAlso Not Object.Equals(editValueField, Checked) Then
                editValueField = Checked
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                WriteBoundEditValue(Me)
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    ''' <summary>Radio buttons made from Properties.Items; EditValue is the chosen item's Value.</summary>
    <DefaultBindingProperty("EditValue")>
    Public Class RadioGroup
        Inherits Panel

        Private editValueField As Object
        Private updating As Boolean
        Private ReadOnly propertiesValue As RepositoryItemRadioGroup
        Private ReadOnly buttons As New List(Of RadioButton)

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            propertiesValue = New RepositoryItemRadioGroup(Me)
            AddHandler propertiesValue.Changed, Sub(s, e) RebuildButtons()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return propertiesValue
            End Get
        End Property

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return editValueField
            End Get
            Set(value As Object)
                Dim changed = Not Object.Equals(editValueField, value)
                editValueField = value
                ShowEditValue()
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub ShowEditValue()
            updating = True
            Try
                For Each rb In buttons
                    rb.Checked = ValuesEqual(DirectCast(rb.Tag, DevExpress.XtraEditors.Controls.RadioGroupItem).Value, editValueField)
                Next
            Finally
                updating = False
            End Try
        End Sub

        Private Sub RebuildButtons()
            For Each rb In buttons
                Controls.Remove(rb)
                rb.Dispose()
            Next
            buttons.Clear()
            For Each item In propertiesValue.Items
                Dim rb As New RadioButton With {.Text = item.Description, .Tag = item, .AutoSize = False}
                AddHandler rb.CheckedChanged, AddressOf ButtonCheckedChanged
                buttons.Add(rb)
                Controls.Add(rb)
            Next
            LayoutButtons()
            ShowEditValue()
        End Sub

        Private Sub LayoutButtons()
            If buttons.Count = 0 Then Return
            Dim h = Math.Max(1, ClientSize.Height \ buttons.Count)
            For i = 0 To buttons.Count - 1
                buttons(i).SetBounds(4, i * h, Math.Max(1, ClientSize.Width - 8), h)
            Next
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutButtons()
        End Sub

        Private Sub ButtonCheckedChanged(sender As Object, e As EventArgs)
            Dim rb = DirectCast(sender, RadioButton)
            If updating OrElse Not rb.Checked Then Return
            Dim v = DirectCast(rb.Tag, DevExpress.XtraEditors.Controls.RadioGroupItem).Value
            If Not Object.Equals(editValueField, v) Then
                editValueField = v
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                WriteBoundEditValue(Me)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A drop-down list of the rows of Properties.DataSource showing DisplayMember. EditValue is
    ''' Nothing, DBNull or the chosen row's ValueMember; setting it selects the matching row (or the
    ''' first entry, which shows NullText and stands for no row).
    ''' </summary>
    <DefaultBindingProperty("EditValue")>
    Public Class LookUpEdit
        Inherits ComboBox

        Private Class Entry
            Public ReadOnly Value As Object
            Public ReadOnly Display As String
            Public Sub New(value As Object, display As String)
                Me.Value = value
                Me.Display = display
            End Sub
            Public Overrides Function ToString() As String
                Return Display
            End Function
        End Class

        Private editValueField As Object
        Private updating As Boolean
        Private ReadOnly propertiesValue As RepositoryItemLookUpEdit
        Private boundList As IBindingList

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            propertiesValue = New RepositoryItemLookUpEdit(Me)
            AddHandler propertiesValue.Changed, Sub(s, e) RebindList()
            RefillItems()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return propertiesValue
            End Get
        End Property

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return editValueField
            End Get
            Set(value As Object)
                Dim changed = Not Object.Equals(editValueField, value)
                editValueField = value
                ShowEditValue()
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub RebindList()
            If boundList IsNot Nothing Then RemoveHandler boundList.ListChanged, AddressOf ListChangedHandler
            boundList = TryCast(ListBindingHelper.GetList(propertiesValue.DataSource), IBindingList)
            If boundList IsNot Nothing Then AddHandler boundList.ListChanged, AddressOf ListChangedHandler
            RefillItems()
        End Sub

        Private Sub ListChangedHandler(sender As Object, e As ListChangedEventArgs)
            RefillItems()
        End Sub

        Private Sub RefillItems()
            updating = True
            Try
                BeginUpdate()
                Items.Clear()
                ' This extra first entry, which shows NullText, belongs to this stub's list only;
                ' a DevExpress LookUpEdit shows NullText in the box for an empty value, and its
                ' drop-down lists just the data rows.
                Items.Add(New Entry(Nothing, propertiesValue.NullText))
                Dim list = TryCast(ListBindingHelper.GetList(propertiesValue.DataSource), System.Collections.IList)
                If list IsNot Nothing Then
                    Dim props = ListBindingHelper.GetListItemProperties(list)
                    Dim valueProp = If(propertiesValue.ValueMember = "", Nothing, props.Find(propertiesValue.ValueMember, True))
                    Dim displayProp = If(propertiesValue.DisplayMember = "", Nothing, props.Find(propertiesValue.DisplayMember, True))
                    For Each row In list
                        Dim v = If(valueProp Is Nothing, row, valueProp.GetValue(row))
                        Dim d = If(displayProp Is Nothing, row, displayProp.GetValue(row))
                        Items.Add(New Entry(v, If(IsNull(d), "", Convert.ToString(d))))
                    Next
                End If
                EndUpdate()
            Finally
                updating = False
            End Try
            ShowEditValue()
        End Sub

        Private Sub ShowEditValue()
            Dim index = 0
            If Not IsNull(editValueField) Then
                For i = 1 To Items.Count - 1
                    If ValuesEqual(DirectCast(Items(i), Entry).Value, editValueField) Then
                        index = i
                        Exit For
                    End If
                Next
            End If
            If SelectedIndex = index Then Return
            updating = True
            Try
                SelectedIndex = index
            Finally
                updating = False
            End Try
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            If Not updating AndAlso SelectedIndex >= 0 Then
                Dim v = DirectCast(Items(SelectedIndex), Entry).Value
                If SelectedIndex = 0 AndAlso IsNull(editValueField) Then v = editValueField
                If Not Object.Equals(editValueField, v) Then
                    editValueField = v
                    RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                    WriteBoundEditValue(Me)
                End If
            End If
            MyBase.OnSelectedIndexChanged(e)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Filtering

    ''' <summary>
    ''' Nothing of the filtering editors is used; this type only gives the namespace a public
    ''' member so that LoginFrm's Imports of it resolves without a warning.
    ''' </summary>
    Public NotInheritable Class FilteringNamespace
        Private Sub New()
        End Sub
    End Class

End Namespace
