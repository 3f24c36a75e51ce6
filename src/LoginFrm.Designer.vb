<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginFrm))
        Me.OKBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.LoginTxt = New DevExpress.XtraEditors.TextEdit()
        Me.ExitBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.Btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.Btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.Btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.Btn5 = New DevExpress.XtraEditors.SimpleButton()
        Me.Btn6 = New DevExpress.XtraEditors.SimpleButton()
        Me.Btn4 = New DevExpress.XtraEditors.SimpleButton()
        Me.Btn8 = New DevExpress.XtraEditors.SimpleButton()
        Me.Btn9 = New DevExpress.XtraEditors.SimpleButton()
        Me.Btn7 = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnBs = New DevExpress.XtraEditors.SimpleButton()
        Me.Btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.MsgTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.LoginTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OKBtn
        '
        Me.OKBtn.Appearance.BackColor = System.Drawing.Color.White
        Me.OKBtn.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.OKBtn.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.OKBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.OKBtn.Appearance.Options.UseBackColor = True
        Me.OKBtn.Appearance.Options.UseBorderColor = True
        Me.OKBtn.Appearance.Options.UseFont = True
        Me.OKBtn.Location = New System.Drawing.Point(270, 104)
        Me.OKBtn.LookAndFeel.SkinName = "Black"
        Me.OKBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.OKBtn.Name = "OKBtn"
        Me.OKBtn.Size = New System.Drawing.Size(64, 106)
        Me.OKBtn.TabIndex = 1
        Me.OKBtn.Text = "OK"
        '
        'LoginTxt
        '
        Me.LoginTxt.Location = New System.Drawing.Point(12, 63)
        Me.LoginTxt.Name = "LoginTxt"
        Me.LoginTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LoginTxt.Properties.Appearance.Options.UseFont = True
        Me.LoginTxt.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.LoginTxt.Size = New System.Drawing.Size(322, 35)
        Me.LoginTxt.TabIndex = 0
        '
        'ExitBtn
        '
        Me.ExitBtn.Appearance.BackColor = System.Drawing.Color.White
        Me.ExitBtn.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.ExitBtn.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.ExitBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ExitBtn.Appearance.Options.UseBackColor = True
        Me.ExitBtn.Appearance.Options.UseBorderColor = True
        Me.ExitBtn.Appearance.Options.UseFont = True
        Me.ExitBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExitBtn.Location = New System.Drawing.Point(270, 216)
        Me.ExitBtn.LookAndFeel.SkinName = "Black"
        Me.ExitBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.ExitBtn.Name = "ExitBtn"
        Me.ExitBtn.Size = New System.Drawing.Size(64, 106)
        Me.ExitBtn.TabIndex = 2
        Me.ExitBtn.Text = "Выход"
        '
        'Btn1
        '
        Me.Btn1.Appearance.BackColor = System.Drawing.Color.White
        Me.Btn1.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.Btn1.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.Btn1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btn1.Appearance.Options.UseBackColor = True
        Me.Btn1.Appearance.Options.UseBorderColor = True
        Me.Btn1.Appearance.Options.UseFont = True
        Me.Btn1.Location = New System.Drawing.Point(12, 104)
        Me.Btn1.LookAndFeel.SkinName = "Black"
        Me.Btn1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(80, 50)
        Me.Btn1.TabIndex = 3
        Me.Btn1.Text = "1"
        '
        'Btn3
        '
        Me.Btn3.Appearance.BackColor = System.Drawing.Color.White
        Me.Btn3.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.Btn3.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.Btn3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btn3.Appearance.Options.UseBackColor = True
        Me.Btn3.Appearance.Options.UseBorderColor = True
        Me.Btn3.Appearance.Options.UseFont = True
        Me.Btn3.Location = New System.Drawing.Point(184, 104)
        Me.Btn3.LookAndFeel.SkinName = "Black"
        Me.Btn3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(80, 50)
        Me.Btn3.TabIndex = 5
        Me.Btn3.Text = "3"
        '
        'Btn2
        '
        Me.Btn2.Appearance.BackColor = System.Drawing.Color.White
        Me.Btn2.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.Btn2.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.Btn2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btn2.Appearance.Options.UseBackColor = True
        Me.Btn2.Appearance.Options.UseBorderColor = True
        Me.Btn2.Appearance.Options.UseFont = True
        Me.Btn2.Location = New System.Drawing.Point(98, 104)
        Me.Btn2.LookAndFeel.SkinName = "Black"
        Me.Btn2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(80, 50)
        Me.Btn2.TabIndex = 5
        Me.Btn2.Text = "2"
        '
        'Btn5
        '
        Me.Btn5.Appearance.BackColor = System.Drawing.Color.White
        Me.Btn5.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.Btn5.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.Btn5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btn5.Appearance.Options.UseBackColor = True
        Me.Btn5.Appearance.Options.UseBorderColor = True
        Me.Btn5.Appearance.Options.UseFont = True
        Me.Btn5.Location = New System.Drawing.Point(98, 160)
        Me.Btn5.LookAndFeel.SkinName = "Black"
        Me.Btn5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Btn5.Name = "Btn5"
        Me.Btn5.Size = New System.Drawing.Size(80, 50)
        Me.Btn5.TabIndex = 7
        Me.Btn5.Text = "5"
        '
        'Btn6
        '
        Me.Btn6.Appearance.BackColor = System.Drawing.Color.White
        Me.Btn6.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.Btn6.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.Btn6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btn6.Appearance.Options.UseBackColor = True
        Me.Btn6.Appearance.Options.UseBorderColor = True
        Me.Btn6.Appearance.Options.UseFont = True
        Me.Btn6.Location = New System.Drawing.Point(184, 160)
        Me.Btn6.LookAndFeel.SkinName = "Black"
        Me.Btn6.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Btn6.Name = "Btn6"
        Me.Btn6.Size = New System.Drawing.Size(80, 50)
        Me.Btn6.TabIndex = 8
        Me.Btn6.Text = "6"
        '
        'Btn4
        '
        Me.Btn4.Appearance.BackColor = System.Drawing.Color.White
        Me.Btn4.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.Btn4.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.Btn4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btn4.Appearance.Options.UseBackColor = True
        Me.Btn4.Appearance.Options.UseBorderColor = True
        Me.Btn4.Appearance.Options.UseFont = True
        Me.Btn4.Location = New System.Drawing.Point(12, 160)
        Me.Btn4.LookAndFeel.SkinName = "Black"
        Me.Btn4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Btn4.Name = "Btn4"
        Me.Btn4.Size = New System.Drawing.Size(80, 50)
        Me.Btn4.TabIndex = 6
        Me.Btn4.Text = "4"
        '
        'Btn8
        '
        Me.Btn8.Appearance.BackColor = System.Drawing.Color.White
        Me.Btn8.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.Btn8.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.Btn8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btn8.Appearance.Options.UseBackColor = True
        Me.Btn8.Appearance.Options.UseBorderColor = True
        Me.Btn8.Appearance.Options.UseFont = True
        Me.Btn8.Location = New System.Drawing.Point(98, 216)
        Me.Btn8.LookAndFeel.SkinName = "Black"
        Me.Btn8.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Btn8.Name = "Btn8"
        Me.Btn8.Size = New System.Drawing.Size(80, 50)
        Me.Btn8.TabIndex = 10
        Me.Btn8.Text = "8"
        '
        'Btn9
        '
        Me.Btn9.Appearance.BackColor = System.Drawing.Color.White
        Me.Btn9.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.Btn9.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.Btn9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btn9.Appearance.Options.UseBackColor = True
        Me.Btn9.Appearance.Options.UseBorderColor = True
        Me.Btn9.Appearance.Options.UseFont = True
        Me.Btn9.Location = New System.Drawing.Point(184, 216)
        Me.Btn9.LookAndFeel.SkinName = "Black"
        Me.Btn9.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Btn9.Name = "Btn9"
        Me.Btn9.Size = New System.Drawing.Size(80, 50)
        Me.Btn9.TabIndex = 11
        Me.Btn9.Text = "9"
        '
        'Btn7
        '
        Me.Btn7.Appearance.BackColor = System.Drawing.Color.White
        Me.Btn7.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.Btn7.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.Btn7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btn7.Appearance.Options.UseBackColor = True
        Me.Btn7.Appearance.Options.UseBorderColor = True
        Me.Btn7.Appearance.Options.UseFont = True
        Me.Btn7.Location = New System.Drawing.Point(12, 216)
        Me.Btn7.LookAndFeel.SkinName = "Black"
        Me.Btn7.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Btn7.Name = "Btn7"
        Me.Btn7.Size = New System.Drawing.Size(80, 50)
        Me.Btn7.TabIndex = 9
        Me.Btn7.Text = "7"
        '
        'BtnBs
        '
        Me.BtnBs.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnBs.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.BtnBs.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnBs.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnBs.Appearance.Options.UseBackColor = True
        Me.BtnBs.Appearance.Options.UseBorderColor = True
        Me.BtnBs.Appearance.Options.UseFont = True
        Me.BtnBs.Location = New System.Drawing.Point(98, 272)
        Me.BtnBs.LookAndFeel.SkinName = "Black"
        Me.BtnBs.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.BtnBs.Name = "BtnBs"
        Me.BtnBs.Size = New System.Drawing.Size(166, 50)
        Me.BtnBs.TabIndex = 13
        Me.BtnBs.Text = "<"
        '
        'Btn0
        '
        Me.Btn0.Appearance.BackColor = System.Drawing.Color.White
        Me.Btn0.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.Btn0.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.Btn0.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btn0.Appearance.Options.UseBackColor = True
        Me.Btn0.Appearance.Options.UseBorderColor = True
        Me.Btn0.Appearance.Options.UseFont = True
        Me.Btn0.Location = New System.Drawing.Point(12, 272)
        Me.Btn0.LookAndFeel.SkinName = "Black"
        Me.Btn0.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Btn0.Name = "Btn0"
        Me.Btn0.Size = New System.Drawing.Size(80, 50)
        Me.Btn0.TabIndex = 12
        Me.Btn0.Text = "0"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Image = CType(resources.GetObject("LabelControl1.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(322, 45)
        Me.LabelControl1.TabIndex = 19
        '
        'MsgTimer
        '
        Me.MsgTimer.Interval = 1000
        '
        'LoginFrm
        '
        Me.AcceptButton = Me.OKBtn
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ExitBtn
        Me.ClientSize = New System.Drawing.Size(345, 332)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.BtnBs)
        Me.Controls.Add(Me.Btn0)
        Me.Controls.Add(Me.Btn8)
        Me.Controls.Add(Me.Btn9)
        Me.Controls.Add(Me.Btn7)
        Me.Controls.Add(Me.Btn5)
        Me.Controls.Add(Me.Btn6)
        Me.Controls.Add(Me.Btn4)
        Me.Controls.Add(Me.Btn2)
        Me.Controls.Add(Me.Btn3)
        Me.Controls.Add(Me.Btn1)
        Me.Controls.Add(Me.ExitBtn)
        Me.Controls.Add(Me.LoginTxt)
        Me.Controls.Add(Me.OKBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.Name = "LoginFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MiniPunch -Вход"
        CType(Me.LoginTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OKBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoginTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExitBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnBs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MsgTimer As System.Windows.Forms.Timer
End Class
