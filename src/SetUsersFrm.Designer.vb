<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetUsersFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetUsersFrm))
        Me.DelUserBtn = New DevExpress.XtraEditors.SimpleButton
        Me.UsersGrid = New DevExpress.XtraGrid.GridControl
        Me.UsersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PunchDataSet = New MiniPunch.PunchDataSet
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colcode = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colJobID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemGridLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
        Me.JobsBS = New System.Windows.Forms.BindingSource(Me.components)
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colComment = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colActive = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemSearchLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
        Me.RepositoryItemSearchLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.UsersTableAdapter = New MiniPunch.PunchDataSetTableAdapters.usersTableAdapter
        Me.EditUserBtn = New DevExpress.XtraEditors.SimpleButton
        Me.AddUserBtn = New DevExpress.XtraEditors.SimpleButton
        Me.CancelBtn = New DevExpress.XtraEditors.SimpleButton
        Me.JobsTableAdapter = New MiniPunch.PunchDataSetTableAdapters.JobsTableAdapter
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.RegUserBtn = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.SearchTxt = New DevExpress.XtraEditors.TextEdit
        Me.SearchUserBtn = New DevExpress.XtraEditors.SimpleButton
        Me.ExportUsersBtn = New DevExpress.XtraEditors.SimpleButton
        Me.ExportDlg = New System.Windows.Forms.SaveFileDialog
        CType(Me.UsersGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobsBS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DelUserBtn
        '
        Me.DelUserBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DelUserBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DelUserBtn.Appearance.Options.UseFont = True
        Me.DelUserBtn.Location = New System.Drawing.Point(309, 445)
        Me.DelUserBtn.Name = "DelUserBtn"
        Me.DelUserBtn.Size = New System.Drawing.Size(146, 50)
        Me.DelUserBtn.TabIndex = 2
        Me.DelUserBtn.Text = "Удалить (DEL)"
        '
        'UsersGrid
        '
        Me.UsersGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UsersGrid.DataSource = Me.UsersBindingSource
        Me.UsersGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.UsersGrid.Location = New System.Drawing.Point(5, 65)
        Me.UsersGrid.MainView = Me.GridView1
        Me.UsersGrid.Name = "UsersGrid"
        Me.UsersGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.RepositoryItemGridLookUpEdit1, Me.RepositoryItemSearchLookUpEdit1})
        Me.UsersGrid.Size = New System.Drawing.Size(756, 368)
        Me.UsersGrid.TabIndex = 4
        Me.UsersGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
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
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colname, Me.colcode, Me.colJobID, Me.colComment, Me.colActive})
        Me.GridView1.GridControl = Me.UsersGrid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        '
        'colid
        '
        Me.colid.Caption = "#"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        Me.colid.OptionsColumn.AllowEdit = False
        Me.colid.OptionsColumn.ReadOnly = True
        Me.colid.Visible = True
        Me.colid.VisibleIndex = 0
        Me.colid.Width = 54
        '
        'colname
        '
        Me.colname.Caption = "Имя"
        Me.colname.FieldName = "name"
        Me.colname.Name = "colname"
        Me.colname.Visible = True
        Me.colname.VisibleIndex = 1
        Me.colname.Width = 292
        '
        'colcode
        '
        Me.colcode.Caption = "Код"
        Me.colcode.FieldName = "code"
        Me.colcode.Name = "colcode"
        Me.colcode.Visible = True
        Me.colcode.VisibleIndex = 2
        Me.colcode.Width = 129
        '
        'colJobID
        '
        Me.colJobID.Caption = "Должность"
        Me.colJobID.ColumnEdit = Me.RepositoryItemGridLookUpEdit1
        Me.colJobID.FieldName = "JobID"
        Me.colJobID.Name = "colJobID"
        Me.colJobID.Visible = True
        Me.colJobID.VisibleIndex = 3
        Me.colJobID.Width = 146
        '
        'RepositoryItemGridLookUpEdit1
        '
        Me.RepositoryItemGridLookUpEdit1.AutoHeight = False
        Me.RepositoryItemGridLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemGridLookUpEdit1.DataSource = Me.JobsBS
        Me.RepositoryItemGridLookUpEdit1.DisplayMember = "JobTitle"
        Me.RepositoryItemGridLookUpEdit1.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemGridLookUpEdit1.Name = "RepositoryItemGridLookUpEdit1"
        Me.RepositoryItemGridLookUpEdit1.ValueMember = "JobID"
        Me.RepositoryItemGridLookUpEdit1.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'JobsBS
        '
        Me.JobsBS.DataMember = "Jobs"
        Me.JobsBS.DataSource = Me.PunchDataSet
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'colComment
        '
        Me.colComment.Caption = "Комментарий"
        Me.colComment.FieldName = "Comment"
        Me.colComment.Name = "colComment"
        Me.colComment.Visible = True
        Me.colComment.VisibleIndex = 4
        Me.colComment.Width = 114
        '
        'colActive
        '
        Me.colActive.Caption = "Активен"
        Me.colActive.FieldName = "Active"
        Me.colActive.Name = "colActive"
        Me.colActive.Visible = True
        Me.colActive.VisibleIndex = 5
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemSearchLookUpEdit1
        '
        Me.RepositoryItemSearchLookUpEdit1.AutoHeight = False
        Me.RepositoryItemSearchLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit1.Name = "RepositoryItemSearchLookUpEdit1"
        Me.RepositoryItemSearchLookUpEdit1.View = Me.RepositoryItemSearchLookUpEdit1View
        '
        'RepositoryItemSearchLookUpEdit1View
        '
        Me.RepositoryItemSearchLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemSearchLookUpEdit1View.Name = "RepositoryItemSearchLookUpEdit1View"
        Me.RepositoryItemSearchLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemSearchLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'UsersTableAdapter
        '
        Me.UsersTableAdapter.ClearBeforeFill = True
        '
        'EditUserBtn
        '
        Me.EditUserBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditUserBtn.Appearance.BackColor = System.Drawing.Color.Lime
        Me.EditUserBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.EditUserBtn.Appearance.Options.UseBackColor = True
        Me.EditUserBtn.Appearance.Options.UseFont = True
        Me.EditUserBtn.Location = New System.Drawing.Point(157, 445)
        Me.EditUserBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.EditUserBtn.Name = "EditUserBtn"
        Me.EditUserBtn.Size = New System.Drawing.Size(146, 50)
        Me.EditUserBtn.TabIndex = 1
        Me.EditUserBtn.Text = "Редактировать (*)"
        '
        'AddUserBtn
        '
        Me.AddUserBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddUserBtn.Appearance.BackColor = System.Drawing.Color.White
        Me.AddUserBtn.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.AddUserBtn.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.AddUserBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.AddUserBtn.Appearance.Options.UseBackColor = True
        Me.AddUserBtn.Appearance.Options.UseBorderColor = True
        Me.AddUserBtn.Appearance.Options.UseFont = True
        Me.AddUserBtn.Location = New System.Drawing.Point(5, 445)
        Me.AddUserBtn.LookAndFeel.SkinName = "Black"
        Me.AddUserBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.AddUserBtn.Name = "AddUserBtn"
        Me.AddUserBtn.Size = New System.Drawing.Size(146, 50)
        Me.AddUserBtn.TabIndex = 0
        Me.AddUserBtn.Text = "Добавить (+)"
        '
        'CancelBtn
        '
        Me.CancelBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CancelBtn.Appearance.Options.UseFont = True
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(615, 445)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(146, 50)
        Me.CancelBtn.TabIndex = 5
        Me.CancelBtn.Text = "Закрыть (ESC)"
        '
        'JobsTableAdapter
        '
        Me.JobsTableAdapter.ClearBeforeFill = True
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(5, 43)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(127, 16)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Список персонала:"
        '
        'RegUserBtn
        '
        Me.RegUserBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RegUserBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RegUserBtn.Appearance.Options.UseFont = True
        Me.RegUserBtn.Location = New System.Drawing.Point(461, 445)
        Me.RegUserBtn.Name = "RegUserBtn"
        Me.RegUserBtn.Size = New System.Drawing.Size(146, 50)
        Me.RegUserBtn.TabIndex = 3
        Me.RegUserBtn.Text = "Отметить (ПРОБЕЛ)"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(357, 28)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(45, 16)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Поиск:"
        '
        'SearchTxt
        '
        Me.SearchTxt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchTxt.Location = New System.Drawing.Point(422, 22)
        Me.SearchTxt.Name = "SearchTxt"
        Me.SearchTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SearchTxt.Properties.Appearance.Options.UseFont = True
        Me.SearchTxt.Size = New System.Drawing.Size(185, 22)
        Me.SearchTxt.TabIndex = 7
        '
        'SearchUserBtn
        '
        Me.SearchUserBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchUserBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SearchUserBtn.Appearance.Options.UseFont = True
        Me.SearchUserBtn.Location = New System.Drawing.Point(613, 9)
        Me.SearchUserBtn.Name = "SearchUserBtn"
        Me.SearchUserBtn.Size = New System.Drawing.Size(148, 50)
        Me.SearchUserBtn.TabIndex = 8
        Me.SearchUserBtn.Text = "Искать"
        '
        'ExportUsersBtn
        '
        Me.ExportUsersBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ExportUsersBtn.Appearance.Options.UseFont = True
        Me.ExportUsersBtn.Location = New System.Drawing.Point(157, 9)
        Me.ExportUsersBtn.Name = "ExportUsersBtn"
        Me.ExportUsersBtn.Size = New System.Drawing.Size(146, 50)
        Me.ExportUsersBtn.TabIndex = 6
        Me.ExportUsersBtn.Text = "Экспорт"
        '
        'ExportDlg
        '
        Me.ExportDlg.DefaultExt = "xls"
        Me.ExportDlg.Filter = "Файлы Excel (*.xls)|*.xls"
        Me.ExportDlg.RestoreDirectory = True
        Me.ExportDlg.Title = "Выберите файл для эксопта данных"
        '
        'SetUsersFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(773, 507)
        Me.Controls.Add(Me.ExportUsersBtn)
        Me.Controls.Add(Me.SearchUserBtn)
        Me.Controls.Add(Me.SearchTxt)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.RegUserBtn)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.AddUserBtn)
        Me.Controls.Add(Me.EditUserBtn)
        Me.Controls.Add(Me.UsersGrid)
        Me.Controls.Add(Me.DelUserBtn)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "SetUsersFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Персонал"
        CType(Me.UsersGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobsBS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DelUserBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UsersGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PunchDataSet As MiniPunch.PunchDataSet
    Friend WithEvents UsersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UsersTableAdapter As MiniPunch.PunchDataSetTableAdapters.usersTableAdapter
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colComment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemGridLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemSearchLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EditUserBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddUserBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents JobsBS As System.Windows.Forms.BindingSource
    Friend WithEvents JobsTableAdapter As MiniPunch.PunchDataSetTableAdapters.JobsTableAdapter
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colActive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RegUserBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchUserBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportUsersBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportDlg As System.Windows.Forms.SaveFileDialog
End Class
