<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsFrm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsFrm))
        Me.CancelBtn = New DevExpress.XtraEditors.SimpleButton
        Me.SaveBtn = New DevExpress.XtraEditors.SimpleButton
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit
        Me.SettingsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PunchDataSet = New MiniPunch.PunchDataSet
        Me.CheckEdit3 = New DevExpress.XtraEditors.CheckEdit
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup
        Me.CheckEdit4 = New DevExpress.XtraEditors.CheckEdit
        Me.ClearFromPK = New DevExpress.XtraEditors.DateEdit
        Me.ClearTillPK = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.SettingsTableAdapter = New MiniPunch.PunchDataSetTableAdapters.SettingsTableAdapter
        Me.ClearDBBtn = New DevExpress.XtraEditors.SimpleButton
        Me.TransEditBtn = New DevExpress.XtraEditors.SimpleButton
        Me.PssManBtn = New DevExpress.XtraEditors.SimpleButton
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClearFromPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClearFromPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClearTillPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClearTillPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CancelBtn
        '
        Me.CancelBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CancelBtn.Appearance.Options.UseFont = True
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(291, 271)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(187, 50)
        Me.CancelBtn.TabIndex = 11
        Me.CancelBtn.Text = "Отмена (ESC)"
        '
        'SaveBtn
        '
        Me.SaveBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SaveBtn.Appearance.Options.UseFont = True
        Me.SaveBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SaveBtn.Location = New System.Drawing.Point(8, 271)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(189, 50)
        Me.SaveBtn.TabIndex = 10
        Me.SaveBtn.Text = "Сохранить"
        '
        'CheckEdit2
        '
        Me.CheckEdit2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SettingsBindingSource, "closeafterreg", True))
        Me.CheckEdit2.EditValue = True
        Me.CheckEdit2.Location = New System.Drawing.Point(8, 41)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckEdit2.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit2.Properties.Caption = "Закрывать окно регистрации"
        Me.CheckEdit2.Size = New System.Drawing.Size(263, 21)
        Me.CheckEdit2.TabIndex = 1
        '
        'SettingsBindingSource
        '
        Me.SettingsBindingSource.DataMember = "Settings"
        Me.SettingsBindingSource.DataSource = Me.PunchDataSet
        '
        'PunchDataSet
        '
        Me.PunchDataSet.DataSetName = "PunchDataSet"
        Me.PunchDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CheckEdit3
        '
        Me.CheckEdit3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SettingsBindingSource, "adminregusers", True))
        Me.CheckEdit3.EditValue = True
        Me.CheckEdit3.Location = New System.Drawing.Point(8, 10)
        Me.CheckEdit3.Name = "CheckEdit3"
        Me.CheckEdit3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckEdit3.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit3.Properties.Caption = "Админ отмечает пользователей"
        Me.CheckEdit3.Size = New System.Drawing.Size(261, 21)
        Me.CheckEdit3.TabIndex = 0
        '
        'RadioGroup1
        '
        Me.RadioGroup1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SettingsBindingSource, "ExitButtonExit", True))
        Me.RadioGroup1.EditValue = 1.0!
        Me.RadioGroup1.Location = New System.Drawing.Point(12, 151)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Выход"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Сворачивать в кнопку")})
        Me.RadioGroup1.Size = New System.Drawing.Size(162, 74)
        Me.RadioGroup1.TabIndex = 3
        '
        'CheckEdit4
        '
        Me.CheckEdit4.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.SettingsBindingSource, "AlwaysOnTop", True))
        Me.CheckEdit4.EditValue = True
        Me.CheckEdit4.Location = New System.Drawing.Point(8, 75)
        Me.CheckEdit4.Name = "CheckEdit4"
        Me.CheckEdit4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckEdit4.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit4.Properties.Caption = "Поверх всех окон"
        Me.CheckEdit4.Size = New System.Drawing.Size(189, 21)
        Me.CheckEdit4.TabIndex = 2
        '
        'ClearFromPK
        '
        Me.ClearFromPK.EditValue = Nothing
        Me.ClearFromPK.Location = New System.Drawing.Point(318, 149)
        Me.ClearFromPK.Name = "ClearFromPK"
        Me.ClearFromPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ClearFromPK.Properties.Appearance.Options.UseFont = True
        Me.ClearFromPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClearFromPK.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.ClearFromPK.Size = New System.Drawing.Size(160, 22)
        Me.ClearFromPK.TabIndex = 7
        '
        'ClearTillPK
        '
        Me.ClearTillPK.EditValue = Nothing
        Me.ClearTillPK.Location = New System.Drawing.Point(318, 180)
        Me.ClearTillPK.Name = "ClearTillPK"
        Me.ClearTillPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ClearTillPK.Properties.Appearance.Options.UseFont = True
        Me.ClearTillPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClearTillPK.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.ClearTillPK.Size = New System.Drawing.Size(160, 22)
        Me.ClearTillPK.TabIndex = 8
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(8, 127)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(149, 16)
        Me.LabelControl2.TabIndex = 23
        Me.LabelControl2.Text = "Действие при выходе:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(289, 127)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(97, 16)
        Me.LabelControl1.TabIndex = 24
        Me.LabelControl1.Text = "Очистка базы:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(289, 150)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(13, 16)
        Me.LabelControl3.TabIndex = 25
        Me.LabelControl3.Text = "С:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(289, 183)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(23, 16)
        Me.LabelControl4.TabIndex = 26
        Me.LabelControl4.Text = "По:"
        '
        'SettingsTableAdapter
        '
        Me.SettingsTableAdapter.ClearBeforeFill = True
        '
        'ClearDBBtn
        '
        Me.ClearDBBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ClearDBBtn.Appearance.Options.UseFont = True
        Me.ClearDBBtn.Location = New System.Drawing.Point(291, 210)
        Me.ClearDBBtn.Name = "ClearDBBtn"
        Me.ClearDBBtn.Size = New System.Drawing.Size(187, 50)
        Me.ClearDBBtn.TabIndex = 9
        Me.ClearDBBtn.Text = "Очистить"
        '
        'TransEditBtn
        '
        Me.TransEditBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TransEditBtn.Appearance.Options.UseFont = True
        Me.TransEditBtn.Location = New System.Drawing.Point(291, 12)
        Me.TransEditBtn.Name = "TransEditBtn"
        Me.TransEditBtn.Size = New System.Drawing.Size(187, 50)
        Me.TransEditBtn.TabIndex = 27
        Me.TransEditBtn.Text = "Редактор транзакций"
        '
        'PssManBtn
        '
        Me.PssManBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.PssManBtn.Appearance.Options.UseFont = True
        Me.PssManBtn.Location = New System.Drawing.Point(291, 68)
        Me.PssManBtn.Name = "PssManBtn"
        Me.PssManBtn.Size = New System.Drawing.Size(187, 50)
        Me.PssManBtn.TabIndex = 28
        Me.PssManBtn.Text = "Изменить пароль"
        '
        'SettingsFrm
        '
        Me.AcceptButton = Me.SaveBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(488, 327)
        Me.Controls.Add(Me.PssManBtn)
        Me.Controls.Add(Me.TransEditBtn)
        Me.Controls.Add(Me.ClearDBBtn)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.ClearTillPK)
        Me.Controls.Add(Me.ClearFromPK)
        Me.Controls.Add(Me.CheckEdit4)
        Me.Controls.Add(Me.RadioGroup1)
        Me.Controls.Add(Me.CheckEdit3)
        Me.Controls.Add(Me.CheckEdit2)
        Me.Controls.Add(Me.SaveBtn)
        Me.Controls.Add(Me.CancelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Настройка"
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClearFromPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClearFromPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClearTillPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClearTillPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CancelBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CheckEdit4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ClearFromPK As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ClearTillPK As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PunchDataSet As MiniPunch.PunchDataSet
    Friend WithEvents SettingsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SettingsTableAdapter As MiniPunch.PunchDataSetTableAdapters.SettingsTableAdapter
    Friend WithEvents ClearDBBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TransEditBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PssManBtn As DevExpress.XtraEditors.SimpleButton
End Class
