<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class obredexSatinalmaAktiviteList
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secAktiviteTipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.grid_aktiviteler = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKulKod = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(Me.secAktiviteTipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid_aktiviteler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKulKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Aktivite Tipi"
        Me.GridColumn28.ColumnEdit = Me.secAktiviteTipi
        Me.GridColumn28.FieldName = "SATAKTTIPI"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 1
        Me.GridColumn28.Width = 163
        '
        'secAktiviteTipi
        '
        Me.secAktiviteTipi.AutoHeight = False
        Me.secAktiviteTipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secAktiviteTipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[True]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Aktivite Tipleri")})
        Me.secAktiviteTipi.Name = "secAktiviteTipi"
        '
        'grid_aktiviteler
        '
        Me.grid_aktiviteler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid_aktiviteler.Location = New System.Drawing.Point(0, 0)
        Me.grid_aktiviteler.MainView = Me.GridView2
        Me.grid_aktiviteler.Name = "grid_aktiviteler"
        Me.grid_aktiviteler.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secAktiviteTipi, Me.secKulKod})
        Me.grid_aktiviteler.Size = New System.Drawing.Size(954, 572)
        Me.grid_aktiviteler.TabIndex = 3
        Me.grid_aktiviteler.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn31})
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.GreaterOrEqual
        FormatConditionRuleValue3.PredefinedName = "Red Bold Text"
        FormatConditionRuleValue3.Value1 = 2
        GridFormatRule1.Column = Me.GridColumn28
        GridFormatRule1.ColumnApplyTo = Me.GridColumn28
        GridFormatRule1.Name = "Format0"
        GridFormatRule1.Rule = FormatConditionRuleValue3
        Me.GridView2.FormatRules.Add(GridFormatRule1)
        Me.GridView2.GridControl = Me.grid_aktiviteler
        Me.GridView2.LevelIndent = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.OptionsView.ShowPreview = True
        Me.GridView2.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.PreviewFieldName = "SATAKTACIKLAMA2"
        Me.GridView2.PreviewIndent = 0
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Aktivite Zamanı"
        Me.GridColumn27.DisplayFormat.FormatString = "g"
        Me.GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn27.FieldName = "SATAKTTAR"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "SATAKTTAR", "{0}")})
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        Me.GridColumn27.Width = 145
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Açıklama"
        Me.GridColumn29.FieldName = "SATAKTACIKLAMA"
        Me.GridColumn29.Name = "GridColumn29"
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Ekleyen"
        Me.GridColumn31.ColumnEdit = Me.secKulKod
        Me.GridColumn31.FieldName = "SATAKTKULKOD"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 2
        Me.GridColumn31.Width = 163
        '
        'secKulKod
        '
        Me.secKulKod.AutoHeight = False
        Me.secKulKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKulKod.Name = "secKulKod"
        '
        'obredexSatinalmaAktiviteList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grid_aktiviteler)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "obredexSatinalmaAktiviteList"
        Me.Size = New System.Drawing.Size(954, 572)
        CType(Me.secAktiviteTipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid_aktiviteler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKulKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents grid_aktiviteler As DevExpress.XtraGrid.GridControl
    Public WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secAktiviteTipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKulKod As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
