' Stand-in for the DevExpress WinForms suite (a plain stand-in that lets the project's code run):
' editor settings objects ("repository items", each editor's Properties) and the small helper
' types the designers create for them (buttons, lookup columns, radio items).

Imports System.ComponentModel

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        [Default]
        Combo
    End Enum

    ''' <summary>A button of an editor; stored only (the editors draw their own drop-down button).</summary>
    Public Class EditorButton
        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Property Kind As ButtonPredefines
    End Class

    Public Class EditorButtonCollection
        Inherits DevExpress.Utils.ItemCollection(Of EditorButton)
    End Class

    ''' <summary>A column of a lookup's drop-down list (field name and caption).</summary>
    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub

        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub

        Public Property FieldName As String
        Public Property Caption As String
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits DevExpress.Utils.ItemCollection(Of LookUpColumnInfo)
    End Class

    ''' <summary>One choice of a RadioGroup: the value it stands for and its caption.</summary>
    Public Class RadioGroupItem
        Public Sub New()
        End Sub

        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub

        Public Property Value As Object
        Public Property Description As String
    End Class

    Public Class RadioGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadioGroupItem)

        Friend Event Changed As EventHandler

        Public Sub AddRange(items As RadioGroupItem())
            For Each it In items
                MyBase.InsertItem(Count, it)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Enum ExportMode
        [Default]
        DisplayText
    End Enum

    ''' <summary>
    ''' Settings of an editor. An editor's Properties is one of these bound to it (OwnerEdit); a grid
    ''' column's ColumnEdit is one without an owner.
    ''' </summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly ownerControl As Control
        Private ReadOnly appearanceValue As DevExpress.Utils.AppearanceObject

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Friend Sub New(owner As Control)
            ownerControl = owner
            appearanceValue = New DevExpress.Utils.AppearanceObject(owner)
        End Sub

        ''' <summary>The editor these settings belong to, or Nothing for a grid's repository item.</summary>
        Public ReadOnly Property OwnerEdit As Control
            Get
                Return ownerControl
            End Get
        End Property

        ''' <summary>Raised when a setting the owner editor shows has changed.</summary>
        Friend Event Changed As EventHandler

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property ExportMode As ExportMode = ExportMode.Default

        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
            Get
                Return appearanceValue
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private passwordCharValue As Char

        Public Sub New()
        End Sub

        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property PasswordChar As Char
            Get
                Return passwordCharValue
            End Get
            Set(value As Char)
                passwordCharValue = value
                If TypeOf OwnerEdit Is TextBox Then DirectCast(OwnerEdit, TextBox).PasswordChar = value
            End Set
        End Property
    End Class

    ''' <summary>A text editor with buttons (stored only).</summary>
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Public Sub New()
        End Sub

        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
    End Class

    ''' <summary>Settings of a TimeEdit (also the DateEdit's time part, VistaTimeProperties).</summary>
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit

        Public Sub New()
        End Sub

        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit

        Public Sub New()
        End Sub

        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property VistaTimeProperties As New RepositoryItemTimeEdit
    End Class

    ''' <summary>
    ''' Common part of the lookup editors' settings: the list (DataSource, as a BindingSource,
    ''' DataTable or any list), the field shown (DisplayMember) and the field stored (ValueMember).
    ''' </summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemButtonEdit

        Private dataSourceValue As Object
        Private displayMemberValue As String = ""
        Private valueMemberValue As String = ""
        Private nullTextValue As String = ""

        Public Sub New()
        End Sub

        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property DataSource As Object
            Get
                Return dataSourceValue
            End Get
            Set(value As Object)
                dataSourceValue = value
                OnChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return displayMemberValue
            End Get
            Set(value As String)
                displayMemberValue = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return valueMemberValue
            End Get
            Set(value As String)
                valueMemberValue = If(value, "")
                OnChanged()
            End Set
        End Property

        ''' <summary>Text shown while no row is chosen.</summary>
        Public Property NullText As String
            Get
                Return nullTextValue
            End Get
            Set(value As String)
                nullTextValue = If(value, "")
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' The DisplayMember text of the row whose ValueMember equals value; Nothing when no row
        ''' matches (or value is Nothing/DBNull).
        ''' </summary>
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Dim list = TryCast(ListBindingHelper.GetList(DataSource), System.Collections.IList)
            If list Is Nothing Then Return Nothing
            Dim props = ListBindingHelper.GetListItemProperties(list)
            Dim valueProp = If(ValueMember = "", Nothing, props.Find(ValueMember, True))
            Dim displayProp = If(DisplayMember = "", Nothing, props.Find(DisplayMember, True))
            For Each row In list
                Dim v = If(valueProp Is Nothing, row, valueProp.GetValue(row))
                If DevExpress.XtraEditors.EditValueHelper.ValuesEqual(v, value) Then
                    Dim d = If(displayProp Is Nothing, row, displayProp.GetValue(row))
                    Return If(d Is Nothing OrElse TypeOf d Is DBNull, "", Convert.ToString(d))
                End If
            Next
            Return Nothing
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Sub New()
        End Sub

        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Columns As New DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection
    End Class

    ''' <summary>Lookup shown as a grid in the drop-down; View (the drop-down's grid view) is stored only.</summary>
    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Property View As Object
    End Class

    ''' <summary>Lookup with a search box in the drop-down; View is stored only.</summary>
    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Property View As Object
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private captionValue As String = ""

        Public Sub New()
        End Sub

        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        ''' <summary>The check box's text.</summary>
        Public Property Caption As String
            Get
                Return captionValue
            End Get
            Set(value As String)
                captionValue = If(value, "")
                If OwnerEdit IsNot Nothing Then OwnerEdit.Text = captionValue
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Private borderStyleValue As DevExpress.XtraEditors.Controls.BorderStyles

        Public Sub New()
        End Sub

        Friend Sub New(owner As Control)
            MyBase.New(owner)
            AddHandler Items.Changed, Sub(s, e) OnChanged()
        End Sub

        Public ReadOnly Property Items As New DevExpress.XtraEditors.Controls.RadioGroupItemCollection

        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return borderStyleValue
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                borderStyleValue = value
                If TypeOf OwnerEdit Is Panel Then
                    DirectCast(OwnerEdit, Panel).BorderStyle = If(value = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder,
                        System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
                End If
            End Set
        End Property
    End Class

End Namespace
