<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransEditFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransEditFrm))
        Me.UpdateTransBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.NewDateOutPK = New DevExpress.XtraEditors.DateEdit()
        Me.NewDateInPK = New DevExpress.XtraEditors.DateEdit()
        Me.NewTimeInPK = New DevExpress.XtraEditors.TimeEdit()
        Me.NewTimeOutPK = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.InLab = New DevExpress.XtraEditors.LabelControl()
        Me.OutLab = New DevExpress.XtraEditors.LabelControl()
        Me.HoursLab = New DevExpress.XtraEditors.LabelControl()
        Me.TariffLab = New DevExpress.XtraEditors.LabelControl()
        Me.SummLab = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.JobTxt = New DevExpress.XtraEditors.LookUpEdit()
        Me.PunchDataSet = New MiniPunch.PunchDataSet()
        Me.JobsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.JobsTableAdapter = New MiniPunch.PunchDataSetTableAdapters.JobsTableAdapter()
        Me.RecalcTransBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.NewSummLab = New DevExpress.XtraEditors.LabelControl()
        Me.NewHoursLab = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.NewDateOutPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewDateOutPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewDateInPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewDateInPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewTimeInPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewTimeOutPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UpdateTransBtn
        '
        Me.UpdateTransBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.UpdateTransBtn.Appearance.Options.UseFont = True
        Me.UpdateTransBtn.Location = New System.Drawing.Point(12, 296)
        Me.UpdateTransBtn.Name = "UpdateTransBtn"
        Me.UpdateTransBtn.Size = New System.Drawing.Size(184, 50)
        Me.UpdateTransBtn.TabIndex = 6
        Me.UpdateTransBtn.Text = "Сохранить"
        '
        'CancelBtn
        '
        Me.CancelBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CancelBtn.Appearance.Options.UseFont = True
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(383, 296)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(187, 50)
        Me.CancelBtn.TabIndex = 7
        Me.CancelBtn.Text = "Отмена (ESC)"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(139, 16)
        Me.LabelControl2.TabIndex = 24
        Me.LabelControl2.Text = "Данные транзакции:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(31, 174)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(23, 16)
        Me.LabelControl4.TabIndex = 30
        Me.LabelControl4.Text = "По:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(31, 141)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(13, 16)
        Me.LabelControl3.TabIndex = 29
        Me.LabelControl3.Text = "С:"
        '
        'NewDateOutPK
        '
        Me.NewDateOutPK.EditValue = Nothing
        Me.NewDateOutPK.Location = New System.Drawing.Point(60, 172)
        Me.NewDateOutPK.Name = "NewDateOutPK"
        Me.NewDateOutPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NewDateOutPK.Properties.Appearance.Options.UseFont = True
        Me.NewDateOutPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NewDateOutPK.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.NewDateOutPK.Size = New System.Drawing.Size(136, 22)
        Me.NewDateOutPK.TabIndex = 2
        '
        'NewDateInPK
        '
        Me.NewDateInPK.EditValue = Nothing
        Me.NewDateInPK.Location = New System.Drawing.Point(60, 141)
        Me.NewDateInPK.Name = "NewDateInPK"
        Me.NewDateInPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NewDateInPK.Properties.Appearance.Options.UseFont = True
        Me.NewDateInPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NewDateInPK.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.NewDateInPK.Size = New System.Drawing.Size(136, 22)
        Me.NewDateInPK.TabIndex = 0
        '
        'NewTimeInPK
        '
        Me.NewTimeInPK.EditValue = New Date(2013, 12, 23, 0, 0, 0, 0)
        Me.NewTimeInPK.Location = New System.Drawing.Point(202, 141)
        Me.NewTimeInPK.Name = "NewTimeInPK"
        Me.NewTimeInPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NewTimeInPK.Properties.Appearance.Options.UseFont = True
        Me.NewTimeInPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.NewTimeInPK.Size = New System.Drawing.Size(135, 22)
        Me.NewTimeInPK.TabIndex = 1
        '
        'NewTimeOutPK
        '
        Me.NewTimeOutPK.EditValue = New Date(2013, 12, 23, 0, 0, 0, 0)
        Me.NewTimeOutPK.Location = New System.Drawing.Point(202, 171)
        Me.NewTimeOutPK.Name = "NewTimeOutPK"
        Me.NewTimeOutPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NewTimeOutPK.Properties.Appearance.Options.UseFont = True
        Me.NewTimeOutPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.NewTimeOutPK.Size = New System.Drawing.Size(135, 22)
        Me.NewTimeOutPK.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(12, 119)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(158, 16)
        Me.LabelControl1.TabIndex = 33
        Me.LabelControl1.Text = "Изменение транзакции:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(31, 34)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(58, 16)
        Me.LabelControl5.TabIndex = 34
        Me.LabelControl5.Text = "Пришел:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl6.Location = New System.Drawing.Point(309, 34)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(46, 16)
        Me.LabelControl6.TabIndex = 35
        Me.LabelControl6.Text = "Тариф:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl7.Location = New System.Drawing.Point(31, 56)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl7.TabIndex = 36
        Me.LabelControl7.Text = "Ушел:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl8.Location = New System.Drawing.Point(309, 56)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl8.TabIndex = 37
        Me.LabelControl8.Text = "Оплата:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl9.Location = New System.Drawing.Point(31, 78)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl9.TabIndex = 38
        Me.LabelControl9.Text = "Отработано:"
        '
        'InLab
        '
        Me.InLab.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.InLab.Location = New System.Drawing.Point(141, 34)
        Me.InLab.Name = "InLab"
        Me.InLab.Size = New System.Drawing.Size(8, 16)
        Me.InLab.TabIndex = 39
        Me.InLab.Text = "0"
        '
        'OutLab
        '
        Me.OutLab.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.OutLab.Location = New System.Drawing.Point(141, 56)
        Me.OutLab.Name = "OutLab"
        Me.OutLab.Size = New System.Drawing.Size(8, 16)
        Me.OutLab.TabIndex = 40
        Me.OutLab.Text = "0"
        '
        'HoursLab
        '
        Me.HoursLab.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.HoursLab.Location = New System.Drawing.Point(141, 78)
        Me.HoursLab.Name = "HoursLab"
        Me.HoursLab.Size = New System.Drawing.Size(8, 16)
        Me.HoursLab.TabIndex = 41
        Me.HoursLab.Text = "0"
        '
        'TariffLab
        '
        Me.TariffLab.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TariffLab.Location = New System.Drawing.Point(383, 34)
        Me.TariffLab.Name = "TariffLab"
        Me.TariffLab.Size = New System.Drawing.Size(8, 16)
        Me.TariffLab.TabIndex = 42
        Me.TariffLab.Text = "0"
        '
        'SummLab
        '
        Me.SummLab.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SummLab.Location = New System.Drawing.Point(383, 56)
        Me.SummLab.Name = "SummLab"
        Me.SummLab.Size = New System.Drawing.Size(8, 16)
        Me.SummLab.TabIndex = 43
        Me.SummLab.Text = "0"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl10.Location = New System.Drawing.Point(31, 210)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(139, 16)
        Me.LabelControl10.TabIndex = 45
        Me.LabelControl10.Text = "Тариф (Должность):"
        '
        'JobTxt
        '
        Me.JobTxt.Location = New System.Drawing.Point(31, 232)
        Me.JobTxt.Name = "JobTxt"
        Me.JobTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.JobTxt.Properties.Appearance.Options.UseFont = True
        Me.JobTxt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.JobTxt.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("JobTitle", "Должности"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("HourPaym", "Тариф")})
        Me.JobTxt.Properties.DataSource = Me.JobsBindingSource
        Me.JobTxt.Properties.DisplayMember = "JobTitle"
        Me.JobTxt.Properties.NullText = "[Не выбрано]"
        Me.JobTxt.Properties.ValueMember = "HourPaym"
        Me.JobTxt.Size = New System.Drawing.Size(306, 22)
        Me.JobTxt.TabIndex = 4
        '
        'PunchDataSet
        '
        Me.PunchDataSet.DataSetName = "PunchDataSet"
        Me.PunchDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'JobsBindingSource
        '
        Me.JobsBindingSource.DataMember = "Jobs"
        Me.JobsBindingSource.DataSource = Me.PunchDataSet
        '
        'JobsTableAdapter
        '
        Me.JobsTableAdapter.ClearBeforeFill = True
        '
        'RecalcTransBtn
        '
        Me.RecalcTransBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RecalcTransBtn.Appearance.Options.UseFont = True
        Me.RecalcTransBtn.Location = New System.Drawing.Point(386, 141)
        Me.RecalcTransBtn.Name = "RecalcTransBtn"
        Me.RecalcTransBtn.Size = New System.Drawing.Size(184, 50)
        Me.RecalcTransBtn.TabIndex = 5
        Me.RecalcTransBtn.Text = "Пересчёт"
        '
        'NewSummLab
        '
        Me.NewSummLab.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NewSummLab.Location = New System.Drawing.Point(455, 257)
        Me.NewSummLab.Name = "NewSummLab"
        Me.NewSummLab.Size = New System.Drawing.Size(8, 16)
        Me.NewSummLab.TabIndex = 52
        Me.NewSummLab.Text = "0"
        '
        'NewHoursLab
        '
        Me.NewHoursLab.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NewHoursLab.Location = New System.Drawing.Point(455, 235)
        Me.NewHoursLab.Name = "NewHoursLab"
        Me.NewHoursLab.Size = New System.Drawing.Size(8, 16)
        Me.NewHoursLab.TabIndex = 50
        Me.NewHoursLab.Text = "0"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl14.Location = New System.Drawing.Point(353, 235)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl14.TabIndex = 49
        Me.LabelControl14.Text = "Отработано:"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl15.Location = New System.Drawing.Point(353, 257)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl15.TabIndex = 48
        Me.LabelControl15.Text = "Оплата:"
        '
        'TransEditFrm
        '
        Me.AcceptButton = Me.RecalcTransBtn
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(579, 356)
        Me.Controls.Add(Me.NewSummLab)
        Me.Controls.Add(Me.NewHoursLab)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.RecalcTransBtn)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.JobTxt)
        Me.Controls.Add(Me.SummLab)
        Me.Controls.Add(Me.TariffLab)
        Me.Controls.Add(Me.HoursLab)
        Me.Controls.Add(Me.OutLab)
        Me.Controls.Add(Me.InLab)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.NewTimeOutPK)
        Me.Controls.Add(Me.NewTimeInPK)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.NewDateOutPK)
        Me.Controls.Add(Me.NewDateInPK)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.UpdateTransBtn)
        Me.Controls.Add(Me.CancelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "TransEditFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Редактирование транзакции"
        CType(Me.NewDateOutPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewDateOutPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewDateInPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewDateInPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewTimeInPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewTimeOutPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UpdateTransBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NewDateOutPK As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NewDateInPK As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NewTimeInPK As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents NewTimeOutPK As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InLab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutLab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HoursLab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TariffLab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummLab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents JobTxt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PunchDataSet As MiniPunch.PunchDataSet
    Friend WithEvents JobsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents JobsTableAdapter As PunchDataSetTableAdapters.JobsTableAdapter
    Friend WithEvents RecalcTransBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NewSummLab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NewHoursLab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
End Class
