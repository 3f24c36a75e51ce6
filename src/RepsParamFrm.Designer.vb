<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RepsParamFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RepsParamFrm))
        Me.ShowRepBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.SelUserPK = New DevExpress.XtraEditors.LookUpEdit()
        Me.UsersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PunchDataSet = New MiniPunch.PunchDataSet()
        Me.SelDateTillPK = New DevExpress.XtraEditors.DateEdit()
        Me.SelDateFromPK = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.SelJobPK = New DevExpress.XtraEditors.LookUpEdit()
        Me.JobsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CloseBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.AllUsersCh = New DevExpress.XtraEditors.CheckEdit()
        Me.AllJobsCh = New DevExpress.XtraEditors.CheckEdit()
        Me.UsersTableAdapter = New MiniPunch.PunchDataSetTableAdapters.usersTableAdapter()
        Me.JobsTableAdapter = New MiniPunch.PunchDataSetTableAdapters.JobsTableAdapter()
        CType(Me.SelUserPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelDateTillPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelDateTillPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelDateFromPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelDateFromPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelJobPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllUsersCh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllJobsCh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShowRepBtn
        '
        Me.ShowRepBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ShowRepBtn.Appearance.Options.UseFont = True
        Me.ShowRepBtn.Location = New System.Drawing.Point(12, 225)
        Me.ShowRepBtn.Name = "ShowRepBtn"
        Me.ShowRepBtn.Size = New System.Drawing.Size(187, 50)
        Me.ShowRepBtn.TabIndex = 14
        Me.ShowRepBtn.Text = "Выбрать"
        '
        'SelUserPK
        '
        Me.SelUserPK.Enabled = False
        Me.SelUserPK.Location = New System.Drawing.Point(12, 119)
        Me.SelUserPK.Name = "SelUserPK"
        Me.SelUserPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelUserPK.Properties.Appearance.Options.UseFont = True
        Me.SelUserPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelUserPK.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Сотрудник")})
        Me.SelUserPK.Properties.DataSource = Me.UsersBindingSource
        Me.SelUserPK.Properties.DisplayMember = "name"
        Me.SelUserPK.Properties.NullText = "[Не выбрано]"
        Me.SelUserPK.Properties.ValueMember = "id"
        Me.SelUserPK.Size = New System.Drawing.Size(350, 22)
        Me.SelUserPK.TabIndex = 36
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
        'SelDateTillPK
        '
        Me.SelDateTillPK.EditValue = Nothing
        Me.SelDateTillPK.Location = New System.Drawing.Point(202, 57)
        Me.SelDateTillPK.Name = "SelDateTillPK"
        Me.SelDateTillPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelDateTillPK.Properties.Appearance.Options.UseFont = True
        Me.SelDateTillPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelDateTillPK.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SelDateTillPK.Size = New System.Drawing.Size(160, 22)
        Me.SelDateTillPK.TabIndex = 35
        '
        'SelDateFromPK
        '
        Me.SelDateFromPK.EditValue = Nothing
        Me.SelDateFromPK.Location = New System.Drawing.Point(202, 16)
        Me.SelDateFromPK.Name = "SelDateFromPK"
        Me.SelDateFromPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelDateFromPK.Properties.Appearance.Options.UseFont = True
        Me.SelDateFromPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelDateFromPK.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SelDateFromPK.Size = New System.Drawing.Size(160, 22)
        Me.SelDateFromPK.TabIndex = 34
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(12, 97)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(76, 16)
        Me.LabelControl1.TabIndex = 37
        Me.LabelControl1.Text = "Сотрудник:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(13, 60)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(155, 16)
        Me.LabelControl4.TabIndex = 39
        Me.LabelControl4.Text = "Дата по (не включая):"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(13, 19)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(120, 16)
        Me.LabelControl3.TabIndex = 38
        Me.LabelControl3.Text = "Дата с (начиная):"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl10.Location = New System.Drawing.Point(12, 158)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(82, 16)
        Me.LabelControl10.TabIndex = 47
        Me.LabelControl10.Text = "Должность:"
        '
        'SelJobPK
        '
        Me.SelJobPK.Enabled = False
        Me.SelJobPK.Location = New System.Drawing.Point(12, 180)
        Me.SelJobPK.Name = "SelJobPK"
        Me.SelJobPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelJobPK.Properties.Appearance.Options.UseFont = True
        Me.SelJobPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelJobPK.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("JobTitle", "Должности"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("HourPaym", "Тариф")})
        Me.SelJobPK.Properties.DataSource = Me.JobsBindingSource
        Me.SelJobPK.Properties.DisplayMember = "JobTitle"
        Me.SelJobPK.Properties.NullText = "[Не выбрано]"
        Me.SelJobPK.Properties.ValueMember = "JobID"
        Me.SelJobPK.Size = New System.Drawing.Size(350, 22)
        Me.SelJobPK.TabIndex = 46
        '
        'JobsBindingSource
        '
        Me.JobsBindingSource.DataMember = "Jobs"
        Me.JobsBindingSource.DataSource = Me.PunchDataSet
        '
        'CloseBtn
        '
        Me.CloseBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CloseBtn.Appearance.Options.UseFont = True
        Me.CloseBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseBtn.Location = New System.Drawing.Point(265, 225)
        Me.CloseBtn.Name = "CloseBtn"
        Me.CloseBtn.Size = New System.Drawing.Size(187, 50)
        Me.CloseBtn.TabIndex = 48
        Me.CloseBtn.Text = "Отмена (ESC)"
        '
        'AllUsersCh
        '
        Me.AllUsersCh.EditValue = True
        Me.AllUsersCh.Location = New System.Drawing.Point(370, 119)
        Me.AllUsersCh.Name = "AllUsersCh"
        Me.AllUsersCh.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.AllUsersCh.Properties.Appearance.Options.UseFont = True
        Me.AllUsersCh.Properties.Caption = "Все"
        Me.AllUsersCh.Size = New System.Drawing.Size(82, 21)
        Me.AllUsersCh.TabIndex = 49
        '
        'AllJobsCh
        '
        Me.AllJobsCh.EditValue = True
        Me.AllJobsCh.Location = New System.Drawing.Point(370, 181)
        Me.AllJobsCh.Name = "AllJobsCh"
        Me.AllJobsCh.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.AllJobsCh.Properties.Appearance.Options.UseFont = True
        Me.AllJobsCh.Properties.Caption = "Все"
        Me.AllJobsCh.Size = New System.Drawing.Size(82, 21)
        Me.AllJobsCh.TabIndex = 50
        '
        'UsersTableAdapter
        '
        Me.UsersTableAdapter.ClearBeforeFill = True
        '
        'JobsTableAdapter
        '
        Me.JobsTableAdapter.ClearBeforeFill = True
        '
        'RepsParamFrm
        '
        Me.AcceptButton = Me.ShowRepBtn
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseBtn
        Me.ClientSize = New System.Drawing.Size(464, 284)
        Me.Controls.Add(Me.AllJobsCh)
        Me.Controls.Add(Me.AllUsersCh)
        Me.Controls.Add(Me.CloseBtn)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.SelJobPK)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.SelUserPK)
        Me.Controls.Add(Me.SelDateTillPK)
        Me.Controls.Add(Me.SelDateFromPK)
        Me.Controls.Add(Me.ShowRepBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "RepsParamFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Параметры отчёта"
        CType(Me.SelUserPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelDateTillPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelDateTillPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelDateFromPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelDateFromPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelJobPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllUsersCh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllJobsCh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ShowRepBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelUserPK As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SelDateTillPK As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SelDateFromPK As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelJobPK As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CloseBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllUsersCh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllJobsCh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PunchDataSet As MiniPunch.PunchDataSet
    Friend WithEvents UsersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UsersTableAdapter As MiniPunch.PunchDataSetTableAdapters.usersTableAdapter
    Friend WithEvents JobsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents JobsTableAdapter As MiniPunch.PunchDataSetTableAdapters.JobsTableAdapter
End Class
