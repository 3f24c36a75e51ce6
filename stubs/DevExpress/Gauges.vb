' Stand-in for the DevExpress WinForms suite (a plain stand-in that lets the project's code run):
' a gauge control that paints its digital gauges' Text. Background layers, shapes and brushes
' other than the text colour are stored only.

Imports System.ComponentModel

Namespace DevExpress.XtraGauges.Core.Base

    Public Structure PointF2D
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub

        Public Property X As Single
        Public Property Y As Single
    End Structure

End Namespace

Namespace DevExpress.XtraGauges.Core.Model

    Public Enum DigitalGaugeDisplayMode
        Matrix8x14
    End Enum

    Public Enum DigitalBackgroundShapeSetType
        Style11
    End Enum

End Namespace

Namespace DevExpress.XtraGauges.Core.Drawing

    ''' <summary>A brush given as text such as "Color:#FFFFFA".</summary>
    Public Class SolidBrushObject
        Public Sub New()
        End Sub

        Public Sub New(description As String)
            Dim text = If(description, "")
            Dim i = text.IndexOf(":"c)
            If i >= 0 Then text = text.Substring(i + 1)
            Try
                Color = ColorTranslator.FromHtml(text.Trim())
            Catch ex As Exception
                Color = Color.Empty
            End Try
        End Sub

        Public Property Color As Color = Color.Empty
    End Class

    ''' <summary>Colours of the lit ("on") or unlit ("off") segments of a digital gauge.</summary>
    Public Class SegmentAppearance
        Public Property ContentBrush As SolidBrushObject
    End Class

End Namespace

Namespace DevExpress.XtraGauges.Base

    ''' <summary>A gauge shown by a GaugeControl.</summary>
    Public Interface IGauge
        Property Name As String
        ''' <summary>Paints the gauge on its control.</summary>
        Sub Draw(g As Graphics)
        ''' <summary>Set when the gauge is added to a control, which it repaints on changes.</summary>
        Property Owner As Control
    End Interface

End Namespace

Namespace DevExpress.XtraGauges.Win

    Public Class GaugeCollection
        Inherits DevExpress.Utils.ItemCollection(Of DevExpress.XtraGauges.Base.IGauge)

        Private ReadOnly owner As Control

        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DevExpress.XtraGauges.Base.IGauge)
            MyBase.InsertItem(index, item)
            item.Owner = owner
            owner.Invalidate()
        End Sub
    End Class

    ''' <summary>A control painting its gauges.</summary>
    Public Class GaugeControl
        Inherits Control

        Public Sub New()
            Gauges = New GaugeCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Gauges As GaugeCollection

        ''' <summary>Stored only: gauges keep their Bounds.</summary>
        Public Property AutoLayout As Boolean = True

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each g In Gauges
                g.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Digital

    ''' <summary>Background shape of a digital gauge: stored only.</summary>
    Public Class DigitalBackgroundLayerComponent
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property TopLeft As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property BottomRight As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType
        Public Property ZOrder As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DigitalBackgroundLayerCollection
        Inherits DevExpress.Utils.ItemCollection(Of DigitalBackgroundLayerComponent)
    End Class

    ''' <summary>A digital display showing Text inside Bounds of its GaugeControl.</summary>
    Public Class DigitalGauge
        Inherits Component
        Implements DevExpress.XtraGauges.Base.IGauge, ISupportInitialize

        Private textValue As String = ""
        Private boundsValue As Rectangle
        Private ownerControl As Control

        Public Property Name As String = "" Implements DevExpress.XtraGauges.Base.IGauge.Name

        Public Property Text As String
            Get
                Return textValue
            End Get
            Set(value As String)
                textValue = If(value, "")
                If ownerControl IsNot Nothing Then ownerControl.Invalidate()
            End Set
        End Property

        Public Property Bounds As Rectangle
            Get
                Return boundsValue
            End Get
            Set(value As Rectangle)
                boundsValue = value
                If ownerControl IsNot Nothing Then ownerControl.Invalidate()
            End Set
        End Property

        Public Property DigitCount As Integer = 5
        Public Property DisplayMode As DevExpress.XtraGauges.Core.Model.DigitalGaugeDisplayMode
        Public ReadOnly Property AppearanceOn As New DevExpress.XtraGauges.Core.Drawing.SegmentAppearance
        Public ReadOnly Property AppearanceOff As New DevExpress.XtraGauges.Core.Drawing.SegmentAppearance
        Public ReadOnly Property BackgroundLayers As New DigitalBackgroundLayerCollection

        Public Property Owner As Control Implements DevExpress.XtraGauges.Base.IGauge.Owner
            Get
                Return ownerControl
            End Get
            Set(value As Control)
                ownerControl = value
            End Set
        End Property

        ''' <summary>Dark panel with Text in the "on" colour, in a monospaced font sized to DigitCount.</summary>
        Public Sub Draw(g As Graphics) Implements DevExpress.XtraGauges.Base.IGauge.Draw
            Dim area = If(boundsValue.IsEmpty AndAlso ownerControl IsNot Nothing, ownerControl.ClientRectangle, boundsValue)
            If area.Width <= 0 OrElse area.Height <= 0 Then Return
            ' Here AppearanceOff's colour only tints the two-pixel frame drawn just below, over a
            ' fixed dark fill, and DisplayMode is never read: Text is drawn in a monospaced font.
            ' DevExpress instead draws a segmented or dot-matrix display (by DisplayMode) and
            ' gives its unlit segments the AppearanceOff colour.
            Dim back = If(AppearanceOff.ContentBrush IsNot Nothing AndAlso Not AppearanceOff.ContentBrush.Color.IsEmpty,
                          AppearanceOff.ContentBrush.Color, Color.FromArgb(64, 64, 64))
            Dim fore = If(AppearanceOn.ContentBrush IsNot Nothing AndAlso Not AppearanceOn.ContentBrush.Color.IsEmpty,
                          AppearanceOn.ContentBrush.Color, Color.White)
            Using b As New SolidBrush(Color.FromArgb(32, 32, 32))
                g.FillRectangle(b, area)
            End Using
            Using p As New Pen(back, 2)
                g.DrawRectangle(p, area.X + 1, area.Y + 1, area.Width - 3, area.Height - 3)
            End Using
            ' The font fills the height, then shrinks until DigitCount characters fit the width.
            Dim sample = New String("0"c, Math.Max(1, Math.Max(DigitCount, textValue.Length)))
            Dim size = CSng(Math.Max(4.0, area.Height * 0.6))
            Using probe As New Font(FontFamily.GenericMonospace, size, FontStyle.Bold, GraphicsUnit.Pixel)
                Dim w = g.MeasureString(sample, probe).Width
                If w > area.Width - 8 Then size = CSng(Math.Max(4.0, size * (area.Width - 8) / w))
            End Using
            Using f As New Font(FontFamily.GenericMonospace, size, FontStyle.Bold, GraphicsUnit.Pixel),
                  b As New SolidBrush(fore),
                  fmt As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                g.DrawString(textValue, f, b, New RectangleF(area.X, area.Y, area.Width, area.Height), fmt)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
