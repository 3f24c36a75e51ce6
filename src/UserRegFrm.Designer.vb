<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserRegFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserRegFrm))
        Me.CancelBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.DateGaugeCntrl = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.DigitalGauge1 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge()
        Me.DigitalBackgroundLayerComponent1 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.TimeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.StopImg = New System.Windows.Forms.PictureBox()
        Me.RegBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.PlayImg = New System.Windows.Forms.PictureBox()
        Me.UserNameLab = New DevExpress.XtraEditors.LabelControl()
        CType(Me.DigitalGauge1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StopImg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CancelBtn
        '
        Me.CancelBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CancelBtn.Appearance.Options.UseFont = True
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(222, 253)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(146, 50)
        Me.CancelBtn.TabIndex = 1
        Me.CancelBtn.Text = "Закрыть"
        '
        'DateGaugeCntrl
        '
        Me.DateGaugeCntrl.AutoLayout = False
        Me.DateGaugeCntrl.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.DigitalGauge1})
        Me.DateGaugeCntrl.Location = New System.Drawing.Point(12, 12)
        Me.DateGaugeCntrl.Name = "DateGaugeCntrl"
        Me.DateGaugeCntrl.Size = New System.Drawing.Size(558, 87)
        Me.DateGaugeCntrl.TabIndex = 9
        '
        'DigitalGauge1
        '
        Me.DigitalGauge1.AppearanceOff.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#404040")
        Me.DigitalGauge1.AppearanceOn.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#FFFFFA")
        Me.DigitalGauge1.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent() {Me.DigitalBackgroundLayerComponent1})
        Me.DigitalGauge1.Bounds = New System.Drawing.Rectangle(6, 6, 544, 73)
        Me.DigitalGauge1.DigitCount = 19
        Me.DigitalGauge1.DisplayMode = DevExpress.XtraGauges.Core.Model.DigitalGaugeDisplayMode.Matrix8x14
        Me.DigitalGauge1.Name = "DigitalGauge1"
        Me.DigitalGauge1.Text = "01.01.2013"
        '
        'DigitalBackgroundLayerComponent1
        '
        Me.DigitalBackgroundLayerComponent1.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(740.0!, 124.0!)
        Me.DigitalBackgroundLayerComponent1.Name = "bg1"
        Me.DigitalBackgroundLayerComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType.Style11
        Me.DigitalBackgroundLayerComponent1.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(20.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent1.ZOrder = 1000
        '
        'TimeTimer
        '
        Me.TimeTimer.Enabled = True
        Me.TimeTimer.Interval = 1000
        '
        'StopImg
        '
        Me.StopImg.Image = CType(resources.GetObject("StopImg.Image"), System.Drawing.Image)
        Me.StopImg.Location = New System.Drawing.Point(471, 255)
        Me.StopImg.Name = "StopImg"
        Me.StopImg.Size = New System.Drawing.Size(100, 100)
        Me.StopImg.TabIndex = 11
        Me.StopImg.TabStop = False
        Me.StopImg.Visible = False
        '
        'RegBtn
        '
        Me.RegBtn.Appearance.BackColor = System.Drawing.Color.White
        Me.RegBtn.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.RegBtn.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.RegBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RegBtn.Appearance.Options.UseBackColor = True
        Me.RegBtn.Appearance.Options.UseBorderColor = True
        Me.RegBtn.Appearance.Options.UseFont = True
        Me.RegBtn.Image = CType(resources.GetObject("RegBtn.Image"), System.Drawing.Image)
        Me.RegBtn.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RegBtn.Location = New System.Drawing.Point(12, 123)
        Me.RegBtn.LookAndFeel.SkinName = "Black"
        Me.RegBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.RegBtn.Name = "RegBtn"
        Me.RegBtn.Size = New System.Drawing.Size(559, 117)
        Me.RegBtn.TabIndex = 0
        '
        'PlayImg
        '
        Me.PlayImg.Image = CType(resources.GetObject("PlayImg.Image"), System.Drawing.Image)
        Me.PlayImg.Location = New System.Drawing.Point(12, 246)
        Me.PlayImg.Name = "PlayImg"
        Me.PlayImg.Size = New System.Drawing.Size(100, 100)
        Me.PlayImg.TabIndex = 14
        Me.PlayImg.TabStop = False
        Me.PlayImg.Visible = False
        '
        'UserNameLab
        '
        Me.UserNameLab.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.UserNameLab.Location = New System.Drawing.Point(12, 101)
        Me.UserNameLab.Name = "UserNameLab"
        Me.UserNameLab.Size = New System.Drawing.Size(21, 16)
        Me.UserNameLab.TabIndex = 15
        Me.UserNameLab.Text = "№:"
        '
        'UserRegFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(583, 315)
        Me.Controls.Add(Me.UserNameLab)
        Me.Controls.Add(Me.PlayImg)
        Me.Controls.Add(Me.RegBtn)
        Me.Controls.Add(Me.StopImg)
        Me.Controls.Add(Me.DateGaugeCntrl)
        Me.Controls.Add(Me.CancelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "UserRegFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Рабочее время"
        CType(Me.DigitalGauge1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StopImg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CancelBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateGaugeCntrl As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents DigitalGauge1 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge
    Private WithEvents DigitalBackgroundLayerComponent1 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent
    Friend WithEvents TimeTimer As System.Windows.Forms.Timer
    Friend WithEvents StopImg As System.Windows.Forms.PictureBox
    Friend WithEvents RegBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PlayImg As System.Windows.Forms.PictureBox
    Friend WithEvents UserNameLab As DevExpress.XtraEditors.LabelControl

End Class
