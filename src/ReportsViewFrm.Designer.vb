<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportsViewFrm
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
        Me.components = New System.ComponentModel.Container
        Me.PunchDataSet = New MiniPunch.PunchDataSet
        Me.AllTransRepBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AllTransRepTableAdapter = New MiniPunch.PunchDataSetTableAdapters.AllTransRepTableAdapter
        Me.RepGrd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colJobTitle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colInDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOutDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTotalHours = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTotalCost = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PrintBtn = New DevExpress.XtraEditors.SimpleButton
        Me.CloseBtn = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllTransRepBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepGrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PunchDataSet
        '
        Me.PunchDataSet.DataSetName = "PunchDataSet"
        Me.PunchDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AllTransRepBindingSource
        '
        Me.AllTransRepBindingSource.DataMember = "AllTransRep"
        Me.AllTransRepBindingSource.DataSource = Me.PunchDataSet
        '
        'AllTransRepTableAdapter
        '
        Me.AllTransRepTableAdapter.ClearBeforeFill = True
        '
        'RepGrd
        '
        Me.RepGrd.DataSource = Me.AllTransRepBindingSource
        Me.RepGrd.Location = New System.Drawing.Point(12, 12)
        Me.RepGrd.MainView = Me.GridView1
        Me.RepGrd.Name = "RepGrd"
        Me.RepGrd.Size = New System.Drawing.Size(720, 340)
        Me.RepGrd.TabIndex = 0
        Me.RepGrd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colname, Me.colJobTitle, Me.colInDate, Me.colOutDate, Me.colTotalHours, Me.colTotalCost})
        Me.GridView1.GridControl = Me.RepGrd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'colname
        '
        Me.colname.Caption = "Сотрудник"
        Me.colname.FieldName = "name"
        Me.colname.Name = "colname"
        Me.colname.OptionsColumn.AllowEdit = False
        Me.colname.OptionsColumn.ReadOnly = True
        Me.colname.Visible = True
        Me.colname.VisibleIndex = 0
        Me.colname.Width = 170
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
        Me.colJobTitle.Width = 110
        '
        'colInDate
        '
        Me.colInDate.Caption = "Пришел"
        Me.colInDate.FieldName = "InDate"
        Me.colInDate.Name = "colInDate"
        Me.colInDate.OptionsColumn.AllowEdit = False
        Me.colInDate.OptionsColumn.ReadOnly = True
        Me.colInDate.Visible = True
        Me.colInDate.VisibleIndex = 2
        Me.colInDate.Width = 125
        '
        'colOutDate
        '
        Me.colOutDate.Caption = "Ушел"
        Me.colOutDate.FieldName = "OutDate"
        Me.colOutDate.Name = "colOutDate"
        Me.colOutDate.OptionsColumn.AllowEdit = False
        Me.colOutDate.OptionsColumn.ReadOnly = True
        Me.colOutDate.Visible = True
        Me.colOutDate.VisibleIndex = 3
        Me.colOutDate.Width = 125
        '
        'colTotalHours
        '
        Me.colTotalHours.Caption = "Часов"
        Me.colTotalHours.FieldName = "TotalHours"
        Me.colTotalHours.Name = "colTotalHours"
        Me.colTotalHours.OptionsColumn.AllowEdit = False
        Me.colTotalHours.OptionsColumn.ReadOnly = True
        Me.colTotalHours.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colTotalHours.Visible = True
        Me.colTotalHours.VisibleIndex = 4
        Me.colTotalHours.Width = 80
        '
        'colTotalCost
        '
        Me.colTotalCost.Caption = "Оплата"
        Me.colTotalCost.FieldName = "totalcost"
        Me.colTotalCost.Name = "colTotalCost"
        Me.colTotalCost.OptionsColumn.AllowEdit = False
        Me.colTotalCost.OptionsColumn.ReadOnly = True
        Me.colTotalCost.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.colTotalCost.Visible = True
        Me.colTotalCost.VisibleIndex = 5
        Me.colTotalCost.Width = 90
        '
        'PrintBtn
        '
        Me.PrintBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.PrintBtn.Appearance.Options.UseFont = True
        Me.PrintBtn.Location = New System.Drawing.Point(12, 360)
        Me.PrintBtn.Name = "PrintBtn"
        Me.PrintBtn.Size = New System.Drawing.Size(189, 50)
        Me.PrintBtn.TabIndex = 1
        Me.PrintBtn.Text = "Печать"
        '
        'CloseBtn
        '
        Me.CloseBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CloseBtn.Appearance.Options.UseFont = True
        Me.CloseBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseBtn.Location = New System.Drawing.Point(543, 360)
        Me.CloseBtn.Name = "CloseBtn"
        Me.CloseBtn.Size = New System.Drawing.Size(189, 50)
        Me.CloseBtn.TabIndex = 2
        Me.CloseBtn.Text = "Закрыть (ESC)"
        '
        'ReportsViewFrm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseBtn
        Me.ClientSize = New System.Drawing.Size(744, 422)
        Me.Controls.Add(Me.CloseBtn)
        Me.Controls.Add(Me.PrintBtn)
        Me.Controls.Add(Me.RepGrd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.Name = "ReportsViewFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Отчёт"
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllTransRepBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepGrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PunchDataSet As MiniPunch.PunchDataSet
    Friend WithEvents AllTransRepBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AllTransRepTableAdapter As MiniPunch.PunchDataSetTableAdapters.AllTransRepTableAdapter
    Friend WithEvents RepGrd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOutDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalHours As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrintBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseBtn As DevExpress.XtraEditors.SimpleButton
End Class
