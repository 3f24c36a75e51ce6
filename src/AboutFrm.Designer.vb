<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutFrm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TitleLab = New DevExpress.XtraEditors.LabelControl
        Me.VersionLab = New DevExpress.XtraEditors.LabelControl
        Me.CloseBtn = New DevExpress.XtraEditors.SimpleButton
        Me.SuspendLayout()
        '
        'TitleLab
        '
        Me.TitleLab.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TitleLab.Appearance.Options.UseFont = True
        Me.TitleLab.Location = New System.Drawing.Point(12, 15)
        Me.TitleLab.Name = "TitleLab"
        Me.TitleLab.Size = New System.Drawing.Size(300, 19)
        Me.TitleLab.TabIndex = 0
        '
        'VersionLab
        '
        Me.VersionLab.Location = New System.Drawing.Point(12, 45)
        Me.VersionLab.Name = "VersionLab"
        Me.VersionLab.Size = New System.Drawing.Size(300, 16)
        Me.VersionLab.TabIndex = 1
        '
        'CloseBtn
        '
        Me.CloseBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CloseBtn.Appearance.Options.UseFont = True
        Me.CloseBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseBtn.Location = New System.Drawing.Point(123, 80)
        Me.CloseBtn.Name = "CloseBtn"
        Me.CloseBtn.Size = New System.Drawing.Size(189, 50)
        Me.CloseBtn.TabIndex = 2
        Me.CloseBtn.Text = "Закрыть (ESC)"
        '
        'AboutFrm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseBtn
        Me.ClientSize = New System.Drawing.Size(324, 142)
        Me.Controls.Add(Me.CloseBtn)
        Me.Controls.Add(Me.VersionLab)
        Me.Controls.Add(Me.TitleLab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "О программе"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TitleLab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VersionLab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseBtn As DevExpress.XtraEditors.SimpleButton
End Class
