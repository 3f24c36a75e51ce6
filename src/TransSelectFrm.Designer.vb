<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransSelectFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransSelectFrm))
        Me.SelTransButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchUserBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.SelTillPK = New DevExpress.XtraEditors.DateEdit()
        Me.SelDateFromPK = New DevExpress.XtraEditors.DateEdit()
        Me.PunchDataSet = New MiniPunch.PunchDataSet()
        Me.SelUserPK = New DevExpress.XtraEditors.LookUpEdit()
        Me.UsersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UsersTableAdapter = New MiniPunch.PunchDataSetTableAdapters.usersTableAdapter()
        Me.TransGrd = New DevExpress.XtraGrid.GridControl()
        Me.AllTransRepBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coltid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colOutDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltariff = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltotalcost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colchadd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransClosed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalHours = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalSeconds = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AllTransRepTableAdapter = New MiniPunch.PunchDataSetTableAdapters.AllTransRepTableAdapter()
        Me.PickUserNoneBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.SelTillNoneBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.SelFromNoneBtn = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.SelTillPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelTillPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelDateFromPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelDateFromPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelUserPK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransGrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllTransRepBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SelTransButton
        '
        Me.SelTransButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelTransButton.Appearance.Options.UseFont = True
        Me.SelTransButton.Location = New System.Drawing.Point(12, 346)
        Me.SelTransButton.Name = "SelTransButton"
        Me.SelTransButton.Size = New System.Drawing.Size(187, 50)
        Me.SelTransButton.TabIndex = 12
        Me.SelTransButton.Text = "Выбрать"
        '
        'CancelBtn
        '
        Me.CancelBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CancelBtn.Appearance.Options.UseFont = True
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(545, 346)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(187, 50)
        Me.CancelBtn.TabIndex = 13
        Me.CancelBtn.Text = "Отмена (ESC)"
        '
        'SearchUserBtn
        '
        Me.SearchUserBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SearchUserBtn.Appearance.Options.UseFont = True
        Me.SearchUserBtn.Location = New System.Drawing.Point(545, 12)
        Me.SearchUserBtn.Name = "SearchUserBtn"
        Me.SearchUserBtn.Size = New System.Drawing.Size(187, 50)
        Me.SearchUserBtn.TabIndex = 27
        Me.SearchUserBtn.Text = "Искать"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(252, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(76, 16)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Сотрудник:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(18, 46)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(23, 16)
        Me.LabelControl4.TabIndex = 31
        Me.LabelControl4.Text = "По:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(18, 13)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(13, 16)
        Me.LabelControl3.TabIndex = 30
        Me.LabelControl3.Text = "С:"
        '
        'SelTillPK
        '
        Me.SelTillPK.EditValue = Nothing
        Me.SelTillPK.Location = New System.Drawing.Point(47, 43)
        Me.SelTillPK.Name = "SelTillPK"
        Me.SelTillPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelTillPK.Properties.Appearance.Options.UseFont = True
        Me.SelTillPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelTillPK.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SelTillPK.Size = New System.Drawing.Size(160, 22)
        Me.SelTillPK.TabIndex = 29
        '
        'SelDateFromPK
        '
        Me.SelDateFromPK.EditValue = Nothing
        Me.SelDateFromPK.Location = New System.Drawing.Point(47, 12)
        Me.SelDateFromPK.Name = "SelDateFromPK"
        Me.SelDateFromPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelDateFromPK.Properties.Appearance.Options.UseFont = True
        Me.SelDateFromPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelDateFromPK.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SelDateFromPK.Size = New System.Drawing.Size(160, 22)
        Me.SelDateFromPK.TabIndex = 28
        '
        'PunchDataSet
        '
        Me.PunchDataSet.DataSetName = "PunchDataSet"
        Me.PunchDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SelUserPK
        '
        Me.SelUserPK.Location = New System.Drawing.Point(252, 34)
        Me.SelUserPK.Name = "SelUserPK"
        Me.SelUserPK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelUserPK.Properties.Appearance.Options.UseFont = True
        Me.SelUserPK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelUserPK.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Сотрудник")})
        Me.SelUserPK.Properties.DataSource = Me.UsersBindingSource
        Me.SelUserPK.Properties.DisplayMember = "name"
        Me.SelUserPK.Properties.NullText = "[Не выбрано]"
        Me.SelUserPK.Properties.ValueMember = "id"
        Me.SelUserPK.Size = New System.Drawing.Size(251, 22)
        Me.SelUserPK.TabIndex = 33
        '
        'UsersBindingSource
        '
        Me.UsersBindingSource.DataMember = "users"
        Me.UsersBindingSource.DataSource = Me.PunchDataSet
        '
        'UsersTableAdapter
        '
        Me.UsersTableAdapter.ClearBeforeFill = True
        '
        'TransGrd
        '
        Me.TransGrd.DataSource = Me.AllTransRepBindingSource
        Me.TransGrd.EmbeddedNavigator.Buttons.Edit.Enabled = False
        Me.TransGrd.EmbeddedNavigator.Buttons.Remove.Enabled = False
        Me.TransGrd.Location = New System.Drawing.Point(12, 71)
        Me.TransGrd.MainView = Me.GridView1
        Me.TransGrd.Name = "TransGrd"
        Me.TransGrd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.TransGrd.Size = New System.Drawing.Size(720, 269)
        Me.TransGrd.TabIndex = 34
        Me.TransGrd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'AllTransRepBindingSource
        '
        Me.AllTransRepBindingSource.DataMember = "AllTransRep"
        Me.AllTransRepBindingSource.DataSource = Me.PunchDataSet
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coltid, Me.colUserId, Me.colInDate, Me.colOutDate, Me.coltariff, Me.coltotalcost, Me.colchadd, Me.colTransClosed, Me.colTotalHours, Me.colTotalSeconds, Me.colname, Me.colJobTitle, Me.colJobID})
        Me.GridView1.GridControl = Me.TransGrd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'coltid
        '
        Me.coltid.FieldName = "tid"
        Me.coltid.Name = "coltid"
        '
        'colUserId
        '
        Me.colUserId.FieldName = "UserId"
        Me.colUserId.Name = "colUserId"
        '
        'colInDate
        '
        Me.colInDate.Caption = "Пришел"
        Me.colInDate.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colInDate.FieldName = "InDate"
        Me.colInDate.Name = "colInDate"
        Me.colInDate.OptionsColumn.AllowEdit = False
        Me.colInDate.OptionsColumn.ReadOnly = True
        Me.colInDate.Visible = True
        Me.colInDate.VisibleIndex = 2
        Me.colInDate.Width = 116
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'colOutDate
        '
        Me.colOutDate.Caption = "Ушел"
        Me.colOutDate.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colOutDate.FieldName = "OutDate"
        Me.colOutDate.Name = "colOutDate"
        Me.colOutDate.OptionsColumn.AllowEdit = False
        Me.colOutDate.OptionsColumn.ReadOnly = True
        Me.colOutDate.Visible = True
        Me.colOutDate.VisibleIndex = 3
        Me.colOutDate.Width = 113
        '
        'coltariff
        '
        Me.coltariff.Caption = "Тариф"
        Me.coltariff.FieldName = "tariff"
        Me.coltariff.Name = "coltariff"
        Me.coltariff.OptionsColumn.AllowEdit = False
        Me.coltariff.OptionsColumn.ReadOnly = True
        Me.coltariff.Visible = True
        Me.coltariff.VisibleIndex = 4
        Me.coltariff.Width = 47
        '
        'coltotalcost
        '
        Me.coltotalcost.Caption = "Оплата"
        Me.coltotalcost.FieldName = "totalcost"
        Me.coltotalcost.Name = "coltotalcost"
        Me.coltotalcost.OptionsColumn.AllowEdit = False
        Me.coltotalcost.OptionsColumn.ReadOnly = True
        Me.coltotalcost.Visible = True
        Me.coltotalcost.VisibleIndex = 6
        Me.coltotalcost.Width = 59
        '
        'colchadd
        '
        Me.colchadd.Caption = "Изм."
        Me.colchadd.FieldName = "chadd"
        Me.colchadd.Name = "colchadd"
        Me.colchadd.OptionsColumn.AllowEdit = False
        Me.colchadd.OptionsColumn.ReadOnly = True
        Me.colchadd.Visible = True
        Me.colchadd.VisibleIndex = 7
        Me.colchadd.Width = 33
        '
        'colTransClosed
        '
        Me.colTransClosed.FieldName = "TransClosed"
        Me.colTransClosed.Name = "colTransClosed"
        '
        'colTotalHours
        '
        Me.colTotalHours.Caption = "Часов"
        Me.colTotalHours.FieldName = "TotalHours"
        Me.colTotalHours.Name = "colTotalHours"
        Me.colTotalHours.OptionsColumn.AllowEdit = False
        Me.colTotalHours.OptionsColumn.ReadOnly = True
        Me.colTotalHours.Visible = True
        Me.colTotalHours.VisibleIndex = 5
        Me.colTotalHours.Width = 63
        '
        'colTotalSeconds
        '
        Me.colTotalSeconds.FieldName = "TotalSeconds"
        Me.colTotalSeconds.Name = "colTotalSeconds"
        '
        'colname
        '
        Me.colname.Caption = "Имя"
        Me.colname.FieldName = "name"
        Me.colname.Name = "colname"
        Me.colname.OptionsColumn.AllowEdit = False
        Me.colname.OptionsColumn.ReadOnly = True
        Me.colname.Visible = True
        Me.colname.VisibleIndex = 0
        Me.colname.Width = 168
        '
        'colJobTitle
        '
        Me.colJobTitle.Caption = "Должность"
        Me.colJobTitle.FieldName = "JobTitle"
        Me.colJobTitle.Name = "colJobTitle"
        Me.colJobTitle.OptionsColumn.AllowEdit = False
        Me.colJobTitle.OptionsColumn.ReadOnly = True
        Me.colJobTitle.Visible = True
        Me.colJobTitle.VisibleIndex = 1
        Me.colJobTitle.Width = 99
        '
        'colJobID
        '
        Me.colJobID.FieldName = "JobID"
        Me.colJobID.Name = "colJobID"
        '
        'AllTransRepTableAdapter
        '
        Me.AllTransRepTableAdapter.ClearBeforeFill = True
        '
        'PickUserNoneBtn
        '
        Me.PickUserNoneBtn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PickUserNoneBtn.Appearance.BackColor = System.Drawing.Color.White
        Me.PickUserNoneBtn.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.PickUserNoneBtn.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.PickUserNoneBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.PickUserNoneBtn.Appearance.Options.UseBackColor = True
        Me.PickUserNoneBtn.Appearance.Options.UseBorderColor = True
        Me.PickUserNoneBtn.Appearance.Options.UseFont = True
        Me.PickUserNoneBtn.Location = New System.Drawing.Point(509, 35)
        Me.PickUserNoneBtn.LookAndFeel.SkinName = "Black"
        Me.PickUserNoneBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.PickUserNoneBtn.Name = "PickUserNoneBtn"
        Me.PickUserNoneBtn.Size = New System.Drawing.Size(29, 21)
        Me.PickUserNoneBtn.TabIndex = 35
        Me.PickUserNoneBtn.Text = "X"
        '
        'SelTillNoneBtn
        '
        Me.SelTillNoneBtn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SelTillNoneBtn.Appearance.BackColor = System.Drawing.Color.White
        Me.SelTillNoneBtn.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.SelTillNoneBtn.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.SelTillNoneBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelTillNoneBtn.Appearance.Options.UseBackColor = True
        Me.SelTillNoneBtn.Appearance.Options.UseBorderColor = True
        Me.SelTillNoneBtn.Appearance.Options.UseFont = True
        Me.SelTillNoneBtn.Location = New System.Drawing.Point(213, 44)
        Me.SelTillNoneBtn.LookAndFeel.SkinName = "Black"
        Me.SelTillNoneBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SelTillNoneBtn.Name = "SelTillNoneBtn"
        Me.SelTillNoneBtn.Size = New System.Drawing.Size(29, 21)
        Me.SelTillNoneBtn.TabIndex = 36
        Me.SelTillNoneBtn.Text = "X"
        '
        'SelFromNoneBtn
        '
        Me.SelFromNoneBtn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SelFromNoneBtn.Appearance.BackColor = System.Drawing.Color.White
        Me.SelFromNoneBtn.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.SelFromNoneBtn.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.SelFromNoneBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SelFromNoneBtn.Appearance.Options.UseBackColor = True
        Me.SelFromNoneBtn.Appearance.Options.UseBorderColor = True
        Me.SelFromNoneBtn.Appearance.Options.UseFont = True
        Me.SelFromNoneBtn.Location = New System.Drawing.Point(213, 13)
        Me.SelFromNoneBtn.LookAndFeel.SkinName = "Black"
        Me.SelFromNoneBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SelFromNoneBtn.Name = "SelFromNoneBtn"
        Me.SelFromNoneBtn.Size = New System.Drawing.Size(29, 21)
        Me.SelFromNoneBtn.TabIndex = 37
        Me.SelFromNoneBtn.Text = "X"
        '
        'TransSelectFrm
        '
        Me.AcceptButton = Me.SearchUserBtn
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(744, 408)
        Me.Controls.Add(Me.SelFromNoneBtn)
        Me.Controls.Add(Me.SelTillNoneBtn)
        Me.Controls.Add(Me.PickUserNoneBtn)
        Me.Controls.Add(Me.TransGrd)
        Me.Controls.Add(Me.SelUserPK)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.SelTillPK)
        Me.Controls.Add(Me.SelDateFromPK)
        Me.Controls.Add(Me.SearchUserBtn)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.SelTransButton)
        Me.Controls.Add(Me.CancelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "TransSelectFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Список транзакций"
        CType(Me.SelTillPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelTillPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelDateFromPK.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelDateFromPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelUserPK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransGrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllTransRepBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SelTransButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchUserBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelTillPK As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SelDateFromPK As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SelUserPK As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PunchDataSet As MiniPunch.PunchDataSet
    Friend WithEvents UsersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UsersTableAdapter As MiniPunch.PunchDataSetTableAdapters.usersTableAdapter
    Friend WithEvents TransGrd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AllTransRepBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AllTransRepTableAdapter As MiniPunch.PunchDataSetTableAdapters.AllTransRepTableAdapter
    Friend WithEvents coltid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOutDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltariff As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltotalcost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colchadd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransClosed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalHours As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalSeconds As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PickUserNoneBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelTillNoneBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelFromNoneBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
