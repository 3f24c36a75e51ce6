<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditJobsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditJobsFrm))
        Me.CancelBtn = New DevExpress.XtraEditors.SimpleButton
        Me.AddJobBtn = New DevExpress.XtraEditors.SimpleButton
        Me.JobsGrd = New DevExpress.XtraGrid.GridControl
        Me.JobsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PunchDataSet = New MiniPunch.PunchDataSet
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colJobTitle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colHourPaym = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.JobsTableAdapter = New MiniPunch.PunchDataSetTableAdapters.JobsTableAdapter
        Me.DelJobBtn = New DevExpress.XtraEditors.SimpleButton
        CType(Me.JobsGrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CancelBtn
        '
        Me.CancelBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CancelBtn.Appearance.Options.UseFont = True
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(318, 302)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(146, 50)
        Me.CancelBtn.TabIndex = 9
        Me.CancelBtn.Text = "Закрыть (ESC)"
        '
        'AddJobBtn
        '
        Me.AddJobBtn.Appearance.BackColor = System.Drawing.Color.White
        Me.AddJobBtn.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.AddJobBtn.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.AddJobBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.AddJobBtn.Appearance.Options.UseBackColor = True
        Me.AddJobBtn.Appearance.Options.UseBorderColor = True
        Me.AddJobBtn.Appearance.Options.UseFont = True
        Me.AddJobBtn.Location = New System.Drawing.Point(12, 302)
        Me.AddJobBtn.LookAndFeel.SkinName = "Black"
        Me.AddJobBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.AddJobBtn.Name = "AddJobBtn"
        Me.AddJobBtn.Size = New System.Drawing.Size(147, 50)
        Me.AddJobBtn.TabIndex = 8
        Me.AddJobBtn.Text = "Добавить"
        '
        'JobsGrd
        '
        Me.JobsGrd.DataSource = Me.JobsBindingSource
        Me.JobsGrd.Location = New System.Drawing.Point(12, 12)
        Me.JobsGrd.MainView = Me.GridView1
        Me.JobsGrd.Name = "JobsGrd"
        Me.JobsGrd.Size = New System.Drawing.Size(452, 284)
        Me.JobsGrd.TabIndex = 10
        Me.JobsGrd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'JobsBindingSource
        '
        Me.JobsBindingSource.DataMember = "Jobs"
        Me.JobsBindingSource.DataSource = Me.PunchDataSet
        '
        'PunchDataSet
        '
        Me.PunchDataSet.DataSetName = "PunchDataSet"
        Me.PunchDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colJobTitle, Me.colHourPaym, Me.GridColumn1})
        Me.GridView1.GridControl = Me.JobsGrd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colJobTitle
        '
        Me.colJobTitle.Caption = "Должность"
        Me.colJobTitle.FieldName = "JobTitle"
        Me.colJobTitle.Name = "colJobTitle"
        Me.colJobTitle.Visible = True
        Me.colJobTitle.VisibleIndex = 0
        Me.colJobTitle.Width = 317
        '
        'colHourPaym
        '
        Me.colHourPaym.Caption = "Тариф"
        Me.colHourPaym.FieldName = "HourPaym"
        Me.colHourPaym.Name = "colHourPaym"
        Me.colHourPaym.Visible = True
        Me.colHourPaym.VisibleIndex = 1
        Me.colHourPaym.Width = 113
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "JobID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'JobsTableAdapter
        '
        Me.JobsTableAdapter.ClearBeforeFill = True
        '
        'DelJobBtn
        '
        Me.DelJobBtn.Appearance.BackColor = System.Drawing.Color.White
        Me.DelJobBtn.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.DelJobBtn.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.DelJobBtn.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DelJobBtn.Appearance.Options.UseBackColor = True
        Me.DelJobBtn.Appearance.Options.UseBorderColor = True
        Me.DelJobBtn.Appearance.Options.UseFont = True
        Me.DelJobBtn.Location = New System.Drawing.Point(165, 302)
        Me.DelJobBtn.LookAndFeel.SkinName = "Black"
        Me.DelJobBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.DelJobBtn.Name = "DelJobBtn"
        Me.DelJobBtn.Size = New System.Drawing.Size(147, 50)
        Me.DelJobBtn.TabIndex = 11
        Me.DelJobBtn.Text = "Удалить"
        '
        'EditJobsFrm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(474, 364)
        Me.ControlBox = False
        Me.Controls.Add(Me.DelJobBtn)
        Me.Controls.Add(Me.JobsGrd)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.AddJobBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Darkroom"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.Name = "EditJobsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Должности"
        CType(Me.JobsGrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PunchDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CancelBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddJobBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents JobsGrd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PunchDataSet As MiniPunch.PunchDataSet
    Friend WithEvents JobsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents JobsTableAdapter As MiniPunch.PunchDataSetTableAdapters.JobsTableAdapter
    Friend WithEvents colJobTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHourPaym As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DelJobBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
End Class
