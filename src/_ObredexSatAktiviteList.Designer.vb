<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _ObredexSatAktiviteList
    Inherits DevExpress.XtraGrid.GridControl


    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secAktiviteTipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKulKod = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secAktiviteTipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKulKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EmbeddedNavigator
        '
        Me.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6)
        '
        'grid_aktiviteler
        '
        Me.Location = New System.Drawing.Point(0, 0)
        Me.MainView = Me.GridView1
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "grid_aktiviteler"
        Me.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secAktiviteTipi, Me.secKulKod})
        Me.Size = New System.Drawing.Size(1908, 1100)
        Me.TabIndex = 3
        Me.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn31})
        Me.GridView1.DetailHeight = 673
        Me.GridView1.GridControl = Me
        Me.GridView1.LevelIndent = 0
        Me.GridView1.Name = "GridView2"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowPreview = True
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.PreviewFieldName = "SATAKTACIKLAMA"
        Me.GridView1.PreviewIndent = 0
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Aktivite Zamanı"
        Me.GridColumn27.DisplayFormat.FormatString = "g"
        Me.GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn27.FieldName = "SATAKTTAR"
        Me.GridColumn27.MinWidth = 40
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "SATAKTTAR", "{0}")})
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        Me.GridColumn27.Width = 290
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Aktivite Tipi"
        Me.GridColumn28.ColumnEdit = Me.secAktiviteTipi
        Me.GridColumn28.FieldName = "SATAKTTIPI"
        Me.GridColumn28.MinWidth = 40
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 1
        Me.GridColumn28.Width = 326
        '
        'secAktiviteTipi
        '
        Me.secAktiviteTipi.AutoHeight = False
        Me.secAktiviteTipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secAktiviteTipi.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "Name1", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Aktivite Tipleri", 40)})
        Me.secAktiviteTipi.Name = "secAktiviteTipi"
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Açıklama"
        Me.GridColumn29.FieldName = "SATAKTACIKLAMA"
        Me.GridColumn29.MinWidth = 40
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Width = 150
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Ekleyen"
        Me.GridColumn31.ColumnEdit = Me.secKulKod
        Me.GridColumn31.FieldName = "SATAKTKULKOD"
        Me.GridColumn31.MinWidth = 40
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 2
        Me.GridColumn31.Width = 326
        '
        'secKulKod
        '
        Me.secKulKod.AutoHeight = False
        Me.secKulKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKulKod.Name = "secKulKod"
        '
        'obredexSatinalmaAktiviteList
        '
        Me.Name = "obredexSatinalmaAktiviteList"
        Me.Size = New System.Drawing.Size(1908, 1100)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secAktiviteTipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKulKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secAktiviteTipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKulKod As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
