' Stand-in for the DevExpress WinForms suite (a plain stand-in that lets the project's code run):
' appearance objects, look-and-feel, skin registration. Font/BackColor/ForeColor/Image reach the
' owning Windows Forms control; skins and look-and-feel are only stored.

Namespace DevExpress.Utils

    ''' <summary>Which appearance settings are in use (stored only).</summary>
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseImage As Boolean
    End Class

    ''' <summary>Colours, font and image of a control; the settings go straight to the owner control.</summary>
    Public Class AppearanceObject
        Private ReadOnly owner As Control
        Private fontValue As Font
        Private backColorValue As Color = Color.Empty
        Private foreColorValue As Color = Color.Empty
        Private imageValue As Image

        Public Sub New()
        End Sub

        Public Sub New(owner As Control)
            Me.owner = owner
        End Sub

        Public ReadOnly Property Options As New AppearanceOptions

        Public Property Font As Font
            Get
                If fontValue IsNot Nothing Then Return fontValue
                If owner IsNot Nothing Then Return owner.Font
                Return Control.DefaultFont
            End Get
            Set(value As Font)
                fontValue = value
                Options.UseFont = value IsNot Nothing
                If owner IsNot Nothing AndAlso value IsNot Nothing Then owner.Font = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return backColorValue
            End Get
            Set(value As Color)
                backColorValue = value
                Options.UseBackColor = Not value.IsEmpty
                If owner IsNot Nothing AndAlso Not value.IsEmpty Then owner.BackColor = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return foreColorValue
            End Get
            Set(value As Color)
                foreColorValue = value
                Options.UseForeColor = Not value.IsEmpty
                If owner IsNot Nothing AndAlso Not value.IsEmpty Then owner.ForeColor = value
            End Set
        End Property

        ''' <summary>Second gradient colour: stored only.</summary>
        Public Property BackColor2 As Color = Color.Empty

        ''' <summary>Border colour: stored only.</summary>
        Public Property BorderColor As Color = Color.Empty

        Public Property Image As Image
            Get
                Return imageValue
            End Get
            Set(value As Image)
                imageValue = value
                Options.UseImage = value IsNot Nothing
                If TypeOf owner Is Label Then
                    ' A label showing a picture keeps its designed size (autosizing fits text only).
                    DirectCast(owner, Label).Image = value
                    If value IsNot Nothing Then DirectCast(owner, Label).AutoSize = False
                ElseIf TypeOf owner Is ButtonBase Then
                    DirectCast(owner, ButtonBase).Image = value
                End If
            End Set
        End Property
    End Class


    ''' <summary>The collections the designers fill with AddRange.</summary>
    Public Class ItemCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Public Sub AddRange(items As T())
            For Each it In items
                Add(it)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Office2003
        Style3D
    End Enum

    ''' <summary>Skin and style of a control or form: stored only.</summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Office2003
    End Class

End Namespace

Namespace DevExpress.Skins

    ''' <summary>Keeps the assemblies registered as skin sources; no skin is drawn.</summary>
    Public Class SkinManager
        Private Shared ReadOnly defaultManager As New SkinManager()
        Private ReadOnly assemblies As New List(Of System.Reflection.Assembly)

        Public Shared ReadOnly Property [Default] As SkinManager
            Get
                Return defaultManager
            End Get
        End Property

        Public Sub RegisterAssembly(asm As System.Reflection.Assembly)
            If asm IsNot Nothing AndAlso Not assemblies.Contains(asm) Then assemblies.Add(asm)
        End Sub
    End Class

End Namespace

Namespace DevExpress.UserSkins

    ''' <summary>The extra skins' marker type, whose assembly the login form registers.</summary>
    Public Class BonusSkins
    End Class

End Namespace
