<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainFrm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFrm))
        Me.CancelBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshBtn = New DevExpress.XtraEditors.SimpleButton
        Me.UsersBtn = New DevExpress.XtraEditors.SimpleButton
        Me.SetsBtn = New DevExpress.XtraEditors.SimpleButton
        Me.AboutBtn = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.CurrentViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PunchDataSet = New MiniPunch.PunchDataSet
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.RepsBtn = New DevExpress.XtraEditors.SimpleButton
        Me.CurrentViewTableAdapter = New MiniPunch.PunchDataSetTableAdapters.CurrentViewTableAdapter
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colInDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colhrs = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colHourPaym = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTotPaym = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colJobTitle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ExportExcelBtn = New DevExpress.XtraEditors.SimpleButton
        Me.ExportDlg = New System.Windows.Forms.SaveFileDialog
        CType(Me.CurrentViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CancelBtn
        '
        Me.CancelBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CancelBtn.Appearance.Options.UseFont = True
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(595, 390)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(189, 50)
        Me.CancelBtn.TabIndex = 7
        Me.CancelBtn.Text = "Закрыть (ESC)"
        '
        'RefreshBtn
        '
        Me.RefreshBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RefreshBtn.Appearance.Options.UseFont = True
        Me.RefreshBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.RefreshBtn.Image = CType(resources.GetObject("RefreshBtn.Image"), System.Drawing.Image)
        Me.RefreshBtn.Location = New System.Drawing.Point(12, 390)
        Me.RefreshBtn.Name = "RefreshBtn"
        Me.RefreshBtn.Size = New System.Drawing.Size(382, 50)
        Me.RefreshBtn.TabIndex = 0
        Me.RefreshBtn.Text = "Обновить данные"
        '
        'UsersBtn
        '
        Me.UsersBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.UsersBtn.Appearance.Options.UseFont = True
        Me.UsersBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.UsersBtn.Image = CType(resources.GetObject("UsersBtn.Image"), System.Drawing.Image)
        Me.UsersBtn.Location = New System.Drawing.Point(595, 169)
        Me.UsersBtn.Name = "UsersBtn"
        Me.UsersBtn.Size = New System.Drawing.Size(189, 50)
        Me.UsersBtn.TabIndex = 3
        Me.UsersBtn.Text = "Персонал"
        '
        'SetsBtn
        '
        Me.SetsBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SetsBtn.Appearance.Options.UseFont = True
        Me.SetsBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SetsBtn.Image = CType(resources.GetObject("SetsBtn.Image"), System.Drawing.Image)
        Me.SetsBtn.Location = New System.Drawing.Point(595, 99)
        Me.SetsBtn.Name = "SetsBtn"
        Me.SetsBtn.Size = New System.Drawing.Size(189, 50)
        Me.SetsBtn.TabIndex = 2
        Me.SetsBtn.Text = "Настройки"
        '
        'AboutBtn
        '
        Me.AboutBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.AboutBtn.Appearance.Options.UseFont = True
        Me.AboutBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AboutBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AboutBtn.Image = CType(resources.GetObject("AboutBtn.Image"), System.Drawing.Image)
        Me.AboutBtn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AboutBtn.Location = New System.Drawing.Point(595, 237)
        Me.AboutBtn.Name = "AboutBtn"
        Me.AboutBtn.Size = New System.Drawing.Size(189, 50)
        Me.AboutBtn.TabIndex = 4
        Me.AboutBtn.Text = "О программе"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(12, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(152, 16)
        Me.LabelControl1.TabIndex = 14
        Me.LabelControl1.Text = "Текущая информация:"
        '
        'CurrentViewBindingSource
        '
        Me.CurrentViewBindingSource.DataMember = "CurrentView"
        Me.CurrentViewBindingSource.DataSource = Me.PunchDataSet
        '
        'PunchDataSet
        '
        Me.PunchDataSet.DataSetName = "PunchDataSet"
        Me.PunchDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(595, 10)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(63, 16)
        Me.LabelControl2.TabIndex = 16
        Me.LabelControl2.Text = "Функции:"
        '
        'RepsBtn
        '
        Me.RepsBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RepsBtn.Appearance.Options.UseFont = True
        Me.RepsBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.RepsBtn.Image = CType(resources.GetObject("RepsBtn.Image"), System.Drawing.Image)
        Me.RepsBtn.Location = New System.Drawing.Point(595, 32)
        Me.RepsBtn.Name = "RepsBtn"
        Me.RepsBtn.Size = New System.Drawing.Size(189, 50)
        Me.RepsBtn.TabIndex = 1
        Me.RepsBtn.Text = "Отчёты"
        '
        'CurrentViewTableAdapter
        '
        Me.CurrentViewTableAdapter.ClearBeforeFill = True
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.CurrentViewBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(12, 32)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(577, 352)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colInDate, Me.colhrs, Me.colHourPaym, Me.colTotPaym, Me.colname, Me.colJobTitle})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "hrs", Nothing, "")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'colInDate
        '
        Me.colInDate.Caption = "Вышел"
        Me.colInDate.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colInDate.FieldName = "InDate"
        Me.colInDate.Name = "colInDate"
        Me.colInDate.OptionsColumn.AllowEdit = False
        Me.colInDate.OptionsColumn.ReadOnly = True
        Me.colInDate.Visible = True
        Me.colInDate.VisibleIndex = 3
        Me.colInDate.Width = 115
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'colhrs
        '
        Me.colhrs.Caption = "Часов"
        Me.colhrs.FieldName = "hrs"
        Me.colhrs.Name = "colhrs"
        Me.colhrs.OptionsColumn.ReadOnly = True
        Me.colhrs.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colhrs.Visible = True
        Me.colhrs.VisibleIndex = 4
        Me.colhrs.Width = 69
        '
        'colHourPaym
        '
        Me.colHourPaym.Caption = "Тариф"
        Me.colHourPaym.FieldName = "HourPaym"
        Me.colHourPaym.Name = "colHourPaym"
        Me.colHourPaym.Visible = True
        Me.colHourPaym.VisibleIndex = 2
        Me.colHourPaym.Width = 46
        '
        'colTotPaym
        '
        Me.colTotPaym.Caption = "Оплата"
        Me.colTotPaym.FieldName = "TotPaym"
        Me.colTotPaym.Name = "colTotPaym"
        Me.colTotPaym.OptionsColumn.ReadOnly = True
        Me.colTotPaym.OptionsColumn.TabStop = False
        Me.colTotPaym.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colTotPaym.Visible = True
        Me.colTotPaym.VisibleIndex = 5
        Me.colTotPaym.Width = 88
        '
        'colname
        '
        Me.colname.Caption = "Имя"
        Me.colname.FieldName = "name"
        Me.colname.Name = "colname"
        Me.colname.Visible = True
        Me.colname.VisibleIndex = 0
        Me.colname.Width = 149
        '
        'colJobTitle
        '
        Me.colJobTitle.Caption = "Должн."
        Me.colJobTitle.FieldName = "JobTitle"
        Me.colJobTitle.Name = "colJobTitle"
        Me.colJobTitle.Visible = True
        Me.colJobTitle.VisibleIndex = 1
        Me.colJobTitle.Width = 88
        '
        'ExportExcelBtn
        '
        Me.ExportExcelBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ExportExcelBtn.Appearance.Options.UseFont = True
        Me.ExportExcelBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExportExcelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExportExcelBtn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ExportExcelBtn.Location = New System.Drawing.Point(400, 390)
        Me.ExportExcelBtn.Name = "ExportExcelBtn"
        Me.ExportExcelBtn.Size = New System.Drawing.Size(189, 50)
        Me.ExportExcelBtn.TabIndex = 5
        Me.ExportExcelBtn.Text = "Экспорт"
        '
        'ExportDlg
        '
        Me.ExportDlg.DefaultExt = "xls"
        Me.ExportDlg.Filter = "Файлы Excel (*.xls)|*.xls"
        Me.ExportDlg.RestoreDirectory = True
        Me.ExportDlg.Title = "Выберите файл для эксопта данных"
        '
        'MainFrm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(794, 448)
        Me.Controls.Add(Me.ExportExcelBtn)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.RepsBtn)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.AboutBtn)
        Me.Controls.Add(Me.SetsBtn)
        Me.Controls.Add(Me.UsersBtn)
        Me.Controls.Add(Me.RefreshBtn)
        Me.Controls.Add(Me.CancelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "MainFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MiniPunch"
        CType(Me.CurrentViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CancelBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UsersBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SetsBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AboutBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepsBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CurrentViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PunchDataSet As MiniPunch.PunchDataSet
    Friend WithEvents CurrentViewTableAdapter As MiniPunch.PunchDataSetTableAdapters.CurrentViewTableAdapter
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colhrs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHourPaym As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotPaym As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ExportExcelBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportDlg As System.Windows.Forms.SaveFileDialog
End Class
