<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChgPssFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChgPssFrm))
        Me.CancelBtn = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.CurrPssTxt = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.ConfirmPssTxt = New DevExpress.XtraEditors.TextEdit
        Me.NewPssTxt = New DevExpress.XtraEditors.TextEdit
        Me.ConfPssBtn = New DevExpress.XtraEditors.SimpleButton
        CType(Me.CurrPssTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmPssTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewPssTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CancelBtn
        '
        Me.CancelBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CancelBtn.Appearance.Options.UseFont = True
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(207, 157)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(189, 50)
        Me.CancelBtn.TabIndex = 4
        Me.CancelBtn.Text = "Отмена (ESC)"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(12, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(106, 16)
        Me.LabelControl1.TabIndex = 14
        Me.LabelControl1.Text = "Старый пароль:"
        '
        'CurrPssTxt
        '
        Me.CurrPssTxt.Location = New System.Drawing.Point(143, 21)
        Me.CurrPssTxt.Name = "CurrPssTxt"
        Me.CurrPssTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CurrPssTxt.Properties.Appearance.Options.UseFont = True
        Me.CurrPssTxt.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.CurrPssTxt.Size = New System.Drawing.Size(253, 22)
        Me.CurrPssTxt.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(12, 94)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl2.TabIndex = 16
        Me.LabelControl2.Text = "Подтверждение:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(12, 58)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(100, 16)
        Me.LabelControl3.TabIndex = 17
        Me.LabelControl3.Text = "Новый пароль:"
        '
        'ConfirmPssTxt
        '
        Me.ConfirmPssTxt.Location = New System.Drawing.Point(143, 91)
        Me.ConfirmPssTxt.Name = "ConfirmPssTxt"
        Me.ConfirmPssTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ConfirmPssTxt.Properties.Appearance.Options.UseFont = True
        Me.ConfirmPssTxt.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ConfirmPssTxt.Size = New System.Drawing.Size(251, 22)
        Me.ConfirmPssTxt.TabIndex = 2
        '
        'NewPssTxt
        '
        Me.NewPssTxt.Location = New System.Drawing.Point(143, 55)
        Me.NewPssTxt.Name = "NewPssTxt"
        Me.NewPssTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NewPssTxt.Properties.Appearance.Options.UseFont = True
        Me.NewPssTxt.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.NewPssTxt.Size = New System.Drawing.Size(251, 22)
        Me.NewPssTxt.TabIndex = 1
        '
        'ConfPssBtn
        '
        Me.ConfPssBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ConfPssBtn.Appearance.Options.UseFont = True
        Me.ConfPssBtn.Location = New System.Drawing.Point(12, 157)
        Me.ConfPssBtn.Name = "ConfPssBtn"
        Me.ConfPssBtn.Size = New System.Drawing.Size(189, 50)
        Me.ConfPssBtn.TabIndex = 3
        Me.ConfPssBtn.Text = "Сохранить"
        '
        'ChgPssFrm
        '
        Me.AcceptButton = Me.ConfPssBtn
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(406, 219)
        Me.Controls.Add(Me.ConfPssBtn)
        Me.Controls.Add(Me.NewPssTxt)
        Me.Controls.Add(Me.ConfirmPssTxt)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.CurrPssTxt)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.CancelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ChgPssFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Смена пароля администратора"
        CType(Me.CurrPssTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmPssTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewPssTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CancelBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrPssTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConfirmPssTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NewPssTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ConfPssBtn As DevExpress.XtraEditors.SimpleButton
End Class
