<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUserFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUserFrm))
        Me.UserNameTxt = New DevExpress.XtraEditors.TextEdit()
        Me.UsersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PunchDataSet = New MiniPunch.PunchDataSet()
        Me.UserIdLab = New DevExpress.XtraEditors.LabelControl()
        Me.UsersTableAdapter = New MiniPunch.PunchDataSetTableAdapters.usersTableAdapter()
        Me.SaveUserBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.CodeTxt = New DevExpress.XtraEditors.TextEdit()
        Me.CommTxt = New DevExpress.XtraEditors.TextEdit()
        Me.JobTxt = New DevExpress.XtraEditors.LookUpEdit()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.JobsTableAdapter = New MiniPunch.PunchDataSetTableAdapters.JobsTableAdapter()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.SelJobBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.ActiveCh = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.UserNameTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveCh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UserNameTxt
        '
        Me.UserNameTxt.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "name", True))
        Me.UserNameTxt.Location = New System.Drawing.Point(117, 47)
        Me.UserNameTxt.Name = "UserNameTxt"
        Me.UserNameTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.UserNameTxt.Properties.Appearance.Options.UseFont = True
        Me.UserNameTxt.Size = New System.Drawing.Size(278, 22)
        Me.UserNameTxt.TabIndex = 0
        '
        'UsersBindingSource
        '
        Me.UsersBindingSource.DataMember = "users"
        Me.UsersBindingSource.DataSource = Me.PunchDataSet
        '
        'PunchDataSet
        '
        Me.PunchDataSet.DataSetName = "PunchDataSet"
        Me.PunchDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'UserIdLab
        '
        Me.UserIdLab.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.UserIdLab.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.UsersBindingSource, "id", True))
        Me.UserIdLab.Location = New System.Drawing.Point(117, 12)
        Me.UserIdLab.Name = "UserIdLab"
        Me.UserIdLab.Size = New System.Drawing.Size(9, 16)
        Me.UserIdLab.TabIndex = 1
        Me.UserIdLab.Text = "#"
        '
        'UsersTableAdapter
        '
        Me.UsersTableAdapter.ClearBeforeFill = True
        '
        'SaveUserBtn
        '
        Me.SaveUserBtn.Appearance.BackColor = System.Drawing.Color.White
        Me.SaveUserBtn.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.SaveUserBtn.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.SaveUserBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SaveUserBtn.Appearance.Options.UseBackColor = True
        Me.SaveUserBtn.Appearance.Options.UseBorderColor = True
        Me.SaveUserBtn.Appearance.Options.UseFont = True
        Me.SaveUserBtn.Location = New System.Drawing.Point(11, 238)
        Me.SaveUserBtn.LookAndFeel.SkinName = "Black"
        Me.SaveUserBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SaveUserBtn.Name = "SaveUserBtn"
        Me.SaveUserBtn.Size = New System.Drawing.Size(147, 50)
        Me.SaveUserBtn.TabIndex = 5
        Me.SaveUserBtn.Text = "Сохранить"
        '
        'CancelBtn
        '
        Me.CancelBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CancelBtn.Appearance.Options.UseFont = True
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(297, 238)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(146, 50)
        Me.CancelBtn.TabIndex = 7
        Me.CancelBtn.Text = "Закрыть (ESC)"
        '
        'CodeTxt
        '
        Me.CodeTxt.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "code", True))
        Me.CodeTxt.Location = New System.Drawing.Point(117, 86)
        Me.CodeTxt.Name = "CodeTxt"
        Me.CodeTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CodeTxt.Properties.Appearance.Options.UseFont = True
        Me.CodeTxt.Size = New System.Drawing.Size(278, 22)
        Me.CodeTxt.TabIndex = 1
        '
        'CommTxt
        '
        Me.CommTxt.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "Comment", True))
        Me.CommTxt.Location = New System.Drawing.Point(117, 162)
        Me.CommTxt.Name = "CommTxt"
        Me.CommTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CommTxt.Properties.Appearance.Options.UseFont = True
        Me.CommTxt.Size = New System.Drawing.Size(278, 22)
        Me.CommTxt.TabIndex = 3
        '
        'JobTxt
        '
        Me.JobTxt.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "JobID", True))
        Me.JobTxt.Location = New System.Drawing.Point(117, 123)
        Me.JobTxt.Name = "JobTxt"
        Me.JobTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.JobTxt.Properties.Appearance.Options.UseFont = True
        Me.JobTxt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.JobTxt.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("JobTitle", "Должности"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("HourPaym", "Тариф")})
        Me.JobTxt.Properties.DataSource = Me.BindingSource1
        Me.JobTxt.Properties.DisplayMember = "JobTitle"
        Me.JobTxt.Properties.NullText = "[Не выбрано]"
        Me.JobTxt.Properties.ValueMember = "JobID"
        Me.JobTxt.Size = New System.Drawing.Size(278, 22)
        Me.JobTxt.TabIndex = 2
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "Jobs"
        Me.BindingSource1.DataSource = Me.PunchDataSet
        '
        'JobsTableAdapter
        '
        Me.JobsTableAdapter.ClearBeforeFill = True
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(21, 16)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "№:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(11, 126)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(82, 16)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Text = "Должность:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(11, 89)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "Код:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(11, 50)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(31, 16)
        Me.LabelControl5.TabIndex = 13
        Me.LabelControl5.Text = "Имя:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl6.Location = New System.Drawing.Point(11, 163)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(94, 16)
        Me.LabelControl6.TabIndex = 14
        Me.LabelControl6.Text = "Комментарий:"
        '
        'SelJobBtn
        '
        Me.SelJobBtn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SelJobBtn.Appearance.BackColor = System.Drawing.Color.White
        Me.SelJobBtn.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.SelJobBtn.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.SelJobBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelJobBtn.Appearance.Options.UseBackColor = True
        Me.SelJobBtn.Appearance.Options.UseBorderColor = True
        Me.SelJobBtn.Appearance.Options.UseFont = True
        Me.SelJobBtn.Location = New System.Drawing.Point(401, 124)
        Me.SelJobBtn.LookAndFeel.SkinName = "Black"
        Me.SelJobBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SelJobBtn.Name = "SelJobBtn"
        Me.SelJobBtn.Size = New System.Drawing.Size(29, 21)
        Me.SelJobBtn.TabIndex = 6
        Me.SelJobBtn.Text = "..."
        '
        'ActiveCh
        '
        Me.ActiveCh.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "Active", True))
        Me.ActiveCh.EditValue = True
        Me.ActiveCh.Location = New System.Drawing.Point(115, 199)
        Me.ActiveCh.Name = "ActiveCh"
        Me.ActiveCh.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ActiveCh.Properties.Appearance.Options.UseFont = True
        Me.ActiveCh.Properties.Caption = "Активен"
        Me.ActiveCh.Size = New System.Drawing.Size(100, 21)
        Me.ActiveCh.TabIndex = 4
        '
        'EditUserFrm
        '
        Me.AcceptButton = Me.SaveUserBtn
        Me.Appearance.BackColor2 = System.Drawing.Color.Gray
        Me.Appearance.BorderColor = System.Drawing.Color.Gray
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseBorderColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(451, 300)
        Me.ControlBox = False
        Me.Controls.Add(Me.ActiveCh)
        Me.Controls.Add(Me.SelJobBtn)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.JobTxt)
        Me.Controls.Add(Me.CommTxt)
        Me.Controls.Add(Me.CodeTxt)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.SaveUserBtn)
        Me.Controls.Add(Me.UserIdLab)
        Me.Controls.Add(Me.UserNameTxt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "EditUserFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Редактировать сотрудника"
        CType(Me.UserNameTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveCh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserNameTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserIdLab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PunchDataSet As MiniPunch.PunchDataSet
    Friend WithEvents UsersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UsersTableAdapter As MiniPunch.PunchDataSetTableAdapters.usersTableAdapter
    Friend WithEvents SaveUserBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CommTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents JobTxt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents JobsTableAdapter As MiniPunch.PunchDataSetTableAdapters.JobsTableAdapter
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelJobBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActiveCh As DevExpress.XtraEditors.CheckEdit
End Class
