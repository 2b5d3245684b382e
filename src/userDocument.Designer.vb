Partial Class userDocument
    Inherits System.Windows.Forms.UserControl

    'NOT: Aşağıdaki yordam Windows Forms Tasarımcısı için gereklidir.
    'Windows Forms Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(userDocument))
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.txtPath = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnUpload = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDownload = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.barCheckOnIzleme = New DevExpress.XtraBars.BarCheckItem()
        Me.btnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.barSubDosyaTuru = New DevExpress.XtraBars.BarSubItem()
        Me.btnTurHepsi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTurPdf = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTurExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTurWord = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTurResim = New DevExpress.XtraBars.BarButtonItem()
        Me.chkOnIzleme = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.hideContainerRight = New DevExpress.XtraBars.Docking.AutoHideContainer()
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.UserObredexPreview1 = New ObredexPreview.userObredexPreview()
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.InfoYol = New DevExpress.XtraEditors.TextEdit()
        Me.InfoKonum = New DevExpress.XtraEditors.TextEdit()
        Me.chkReadOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.chkArsiv = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlUretici = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.InfoUretici = New DevExpress.XtraEditors.LabelControl()
        Me.InfoVersion = New DevExpress.XtraEditors.LabelControl()
        Me.InfoUrun = New DevExpress.XtraEditors.LabelControl()
        Me.InfoTelifHakki = New DevExpress.XtraEditors.LabelControl()
        Me.InfoOzgun = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.InfoOlusturmaZamani = New DevExpress.XtraEditors.LabelControl()
        Me.InfoDuzenlenmeZamani = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl3 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlUzanti = New DevExpress.XtraEditors.PanelControl()
        Me.InfoUzanti = New DevExpress.XtraEditors.LabelControl()
        Me.InfoSize = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl4 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.InfoName = New DevExpress.XtraEditors.LabelControl()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.SeparatorControl5 = New DevExpress.XtraEditors.SeparatorControl()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOnIzleme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hideContainerRight.SuspendLayout()
        Me.panelContainer1.SuspendLayout()
        Me.DockPanel2.SuspendLayout()
        Me.DockPanel2_Container.SuspendLayout()
        Me.DockPanel1.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.InfoYol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoKonum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReadOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArsiv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlUretici, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUretici.SuspendLayout()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlUzanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUzanti.SuspendLayout()
        CType(Me.SeparatorControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.GridControl1)
        Me.PanelControl7.Controls.Add(Me.PanelControl1)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1196, 688)
        Me.PanelControl7.TabIndex = 11
        '
        'GridControl1
        '
        Me.GridControl1.AllowDrop = True
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(1)
        Me.GridControl1.Location = New System.Drawing.Point(0, 62)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(1)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1196, 626)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 25
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn10, Me.GridColumn6})
        Me.GridView1.DetailHeight = 138
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView1.FooterPanelHeight = 0
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.LevelIndent = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.UnboundColumnExpressionEditorMode = DevExpress.XtraEditors.ExpressionEditorMode.AutoComplete
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.PreviewIndent = 0
        Me.GridView1.ViewCaptionHeight = 0
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Dosya Adı"
        Me.GridColumn1.FieldName = "name"
        Me.GridColumn1.MinWidth = 19
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        Me.GridColumn1.Width = 245
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Uzantı"
        Me.GridColumn2.FieldName = "extension"
        Me.GridColumn2.MinWidth = 19
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        Me.GridColumn2.Width = 61
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn3.Caption = "Boyut"
        Me.GridColumn3.DisplayFormat.FormatString = "### ### ##0.00 KB"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "size"
        Me.GridColumn3.MinWidth = 19
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        Me.GridColumn3.Width = 71
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Oluşturma Tarihi"
        Me.GridColumn4.DisplayFormat.FormatString = "g"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn4.FieldName = "creationtime"
        Me.GridColumn4.MinWidth = 19
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 5
        Me.GridColumn4.Width = 111
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Değiştirme Tarihi"
        Me.GridColumn5.DisplayFormat.FormatString = "g"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn5.FieldName = "lasttime"
        Me.GridColumn5.MinWidth = 19
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 6
        Me.GridColumn5.Width = 113
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Özel Alan 1"
        Me.GridColumn15.FieldName = "DOCPRIVATE1"
        Me.GridColumn15.MinWidth = 15
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Tag = "1"
        Me.GridColumn15.Width = 56
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Özel Alan 2"
        Me.GridColumn16.FieldName = "DOCPRIVATE2"
        Me.GridColumn16.MinWidth = 15
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Tag = "2"
        Me.GridColumn16.Width = 56
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Özel Alan 3"
        Me.GridColumn17.FieldName = "DOCPRIVATE3"
        Me.GridColumn17.MinWidth = 15
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Tag = "3"
        Me.GridColumn17.Width = 56
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Özel Alan 4"
        Me.GridColumn18.FieldName = "DOCPRIVATE4"
        Me.GridColumn18.MinWidth = 15
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Tag = "4"
        Me.GridColumn18.Width = 56
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Özel Alan 5"
        Me.GridColumn19.FieldName = "DOCPRIVATE5"
        Me.GridColumn19.MinWidth = 15
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Tag = "5"
        Me.GridColumn19.Width = 56
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Özel Alan 6"
        Me.GridColumn20.FieldName = "DOCPRIVATE6"
        Me.GridColumn20.MinWidth = 15
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Tag = "6"
        Me.GridColumn20.Width = 56
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Özel Alan 7"
        Me.GridColumn21.FieldName = "DOCPRIVATE7"
        Me.GridColumn21.MinWidth = 15
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Tag = "7"
        Me.GridColumn21.Width = 56
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Özel Alan 8"
        Me.GridColumn22.FieldName = "DOCPRIVATE8"
        Me.GridColumn22.MinWidth = 15
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Tag = "8"
        Me.GridColumn22.Width = 56
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Özel Alan 9"
        Me.GridColumn23.FieldName = "DOCPRIVATE9"
        Me.GridColumn23.MinWidth = 15
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Tag = "9"
        Me.GridColumn23.Width = 56
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Özel Alan 10"
        Me.GridColumn24.FieldName = "DOCPRIVATE0"
        Me.GridColumn24.MinWidth = 15
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Tag = "10"
        Me.GridColumn24.Width = 56
        '
        'GridColumn10
        '
        Me.GridColumn10.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.GridColumn10.FieldName = "resim"
        Me.GridColumn10.MinWidth = 15
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.AllowFocus = False
        Me.GridColumn10.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn10.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn10.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn10.OptionsColumn.AllowMove = False
        Me.GridColumn10.OptionsColumn.AllowSize = False
        Me.GridColumn10.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn10.OptionsColumn.ShowCaption = False
        Me.GridColumn10.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn10.OptionsColumn.ShowInExpressionEditor = False
        Me.GridColumn10.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn10.OptionsFilter.AllowFilter = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 1
        Me.GridColumn10.Width = 43
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.ReadOnly = True
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Dosya Yolu"
        Me.GridColumn6.FieldName = "fullname"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        Me.RepositoryItemImageEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl5)
        Me.PanelControl1.Controls.Add(Me.PanelControl6)
        Me.PanelControl1.Controls.Add(Me.SeparatorControl5)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1196, 62)
        Me.PanelControl1.TabIndex = 4
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.txtPath)
        Me.PanelControl5.Controls.Add(Me.SimpleButton1)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1196, 26)
        Me.PanelControl5.TabIndex = 28
        '
        'txtPath
        '
        Me.txtPath.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtPath.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtPath.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPath.Location = New System.Drawing.Point(36, 0)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.txtPath.Size = New System.Drawing.Size(956, 26)
        Me.txtPath.TabIndex = 0
        Me.txtPath.Text = "..."
        Me.txtPath.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(36, 26)
        Me.SimpleButton1.TabIndex = 1
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.StandaloneBarDockControl1)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 26)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1196, 29)
        Me.PanelControl6.TabIndex = 29
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1196, 29)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.DockManager = Me.DockManager1
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarSubItem1, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarEditItem1, Me.BarEditItem2, Me.btnDownload, Me.barCheckOnIzleme, Me.btnUpload, Me.barSubDosyaTuru, Me.btnTurHepsi, Me.btnTurPdf, Me.btnTurExcel, Me.btnTurWord, Me.btnTurResim, Me.btnExport})
        Me.BarManager1.MaxItemId = 27
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemCheckEdit1, Me.chkOnIzleme})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar1.FloatLocation = New System.Drawing.Point(472, 170)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnUpload, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem7, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDownload, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnExport, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem8, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barCheckOnIzleme, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barSubDosyaTuru, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar1.Text = "Tools"
        '
        'btnUpload
        '
        Me.btnUpload.Caption = "Yükle"
        Me.btnUpload.Id = 19
        Me.btnUpload.ImageOptions.Image = CType(resources.GetObject("WindowsUIButtonImageOptions1.Image"), System.Drawing.Image)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Yeni"
        Me.BarSubItem1.Id = 6
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem10)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Yeni Klasör"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Yeni Metin Belgesi"
        Me.BarButtonItem6.Id = 7
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Yeni Word Belgesi (Obredex ERP)"
        Me.BarButtonItem9.Id = 10
        Me.BarButtonItem9.ImageOptions.Image = CType(resources.GetObject("BarButtonItem9.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem9.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem9.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Yeni Excel Çalışma Kitabı (Obredex ERP)"
        Me.BarButtonItem10.Id = 11
        Me.BarButtonItem10.ImageOptions.Image = CType(resources.GetObject("BarButtonItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem10.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem10.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Aç"
        Me.BarButtonItem7.Id = 8
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Adını Değiştir"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Yapıştır"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Kopyala"
        Me.BarButtonItem4.Id = 3
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'btnDownload
        '
        Me.btnDownload.Caption = "İndir"
        Me.btnDownload.Id = 16
        Me.btnDownload.ImageOptions.Image = CType(resources.GetObject("btnDownload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnExport
        '
        Me.btnExport.Caption = "Dışa Ver"
        Me.btnExport.Id = 26
        Me.btnExport.ImageOptions.Image = My.Resources.Resources.export_16x16
        Me.btnExport.ImageOptions.LargeImage = My.Resources.Resources.export_32x32
        Me.btnExport.Name = "btnExport"
        Me.btnExport.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Sil"
        Me.BarButtonItem8.Id = 9
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Yenile"
        Me.BarButtonItem5.Id = 4
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "Ön İzleme"
        Me.BarEditItem2.Edit = Me.chkOnIzleme
        Me.BarEditItem2.EditWidth = 20
        Me.BarEditItem2.Id = 15
        Me.BarEditItem2.ImageOptions.Image = My.Resources.Resources.preview_16x16
        Me.BarEditItem2.ImageOptions.LargeImage = My.Resources.Resources.preview_32x32
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'barCheckOnIzleme
        '
        Me.barCheckOnIzleme.Caption = "Ön İzleme"
        Me.barCheckOnIzleme.Id = 18
        Me.barCheckOnIzleme.ImageOptions.Image = My.Resources.Resources.preview_16x16
        Me.barCheckOnIzleme.ImageOptions.LargeImage = My.Resources.Resources.preview_32x32
        Me.barCheckOnIzleme.Name = "barCheckOnIzleme"
        Me.barCheckOnIzleme.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barSubDosyaTuru
        '
        Me.barSubDosyaTuru.Caption = "Tür"
        Me.barSubDosyaTuru.Id = 20
        Me.barSubDosyaTuru.ImageOptions.Image = My.Resources.Resources.folder_16px
        Me.barSubDosyaTuru.ImageOptions.LargeImage = My.Resources.Resources.folder_32px
        Me.barSubDosyaTuru.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnTurHepsi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTurPdf), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTurExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTurWord), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTurResim)})
        Me.barSubDosyaTuru.Name = "barSubDosyaTuru"
        Me.barSubDosyaTuru.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnTurHepsi
        '
        Me.btnTurHepsi.Caption = "Tümü"
        Me.btnTurHepsi.Id = 21
        Me.btnTurHepsi.ImageOptions.Image = My.Resources.Resources.folder_16px
        Me.btnTurHepsi.Name = "btnTurHepsi"
        '
        'btnTurPdf
        '
        Me.btnTurPdf.Caption = "PDF"
        Me.btnTurPdf.Id = 22
        Me.btnTurPdf.ImageOptions.Image = My.Resources.Resources.exportPdf16
        Me.btnTurPdf.Name = "btnTurPdf"
        '
        'btnTurExcel
        '
        Me.btnTurExcel.Caption = "Excel"
        Me.btnTurExcel.Id = 23
        Me.btnTurExcel.ImageOptions.Image = My.Resources.Resources.exportExcel16
        Me.btnTurExcel.Name = "btnTurExcel"
        '
        'btnTurWord
        '
        Me.btnTurWord.Caption = "Word"
        Me.btnTurWord.Id = 24
        Me.btnTurWord.ImageOptions.Image = My.Resources.Resources.exportWord16
        Me.btnTurWord.Name = "btnTurWord"
        '
        'btnTurResim
        '
        Me.btnTurResim.Caption = "Resim"
        Me.btnTurResim.Id = 25
        Me.btnTurResim.ImageOptions.Image = My.Resources.Resources.preview_16x16
        Me.btnTurResim.Name = "btnTurResim"
        '
        'chkOnIzleme
        '
        Me.chkOnIzleme.AutoHeight = False
        Me.chkOnIzleme.Name = "chkOnIzleme"
        Me.chkOnIzleme.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1220, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 688)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1220, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 688)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1220, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 688)
        '
        'DockManager1
        '
        Me.DockManager1.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.hideContainerRight})
        Me.DockManager1.DockingOptions.ShowCloseButton = False
        Me.DockManager1.DockingOptions.ShowMaximizeButton = False
        Me.DockManager1.Form = Me
        Me.DockManager1.MenuManager = Me.BarManager1
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl", "DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl", "DevExpress.XtraBars.ToolbarForm.ToolbarFormControl"})
        '
        'hideContainerRight
        '
        Me.hideContainerRight.BackColor = System.Drawing.SystemColors.Control
        Me.hideContainerRight.Controls.Add(Me.panelContainer1)
        Me.hideContainerRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.hideContainerRight.Location = New System.Drawing.Point(1196, 0)
        Me.hideContainerRight.Name = "hideContainerRight"
        Me.hideContainerRight.Size = New System.Drawing.Size(24, 688)
        '
        'panelContainer1
        '
        Me.panelContainer1.ActiveChild = Me.DockPanel2
        Me.panelContainer1.Controls.Add(Me.DockPanel1)
        Me.panelContainer1.Controls.Add(Me.DockPanel2)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer1.ID = New System.Guid("38a5736d-171d-42a1-aed4-2b4478ea0b5d")
        Me.panelContainer1.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(428, 200)
        Me.panelContainer1.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer1.SavedIndex = 0
        Me.panelContainer1.Size = New System.Drawing.Size(428, 688)
        Me.panelContainer1.Tabbed = True
        Me.panelContainer1.Text = "panelContainer1"
        Me.panelContainer1.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'DockPanel2
        '
        Me.DockPanel2.Controls.Add(Me.DockPanel2_Container)
        Me.DockPanel2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel2.ID = New System.Guid("427e4ed1-282c-4810-ab81-6e1c1b766cf3")
        Me.DockPanel2.ImageOptions.Image = CType(resources.GetObject("DockPanel2.ImageOptions.Image"), System.Drawing.Image)
        Me.DockPanel2.Location = New System.Drawing.Point(4, 26)
        Me.DockPanel2.Name = "DockPanel2"
        Me.DockPanel2.OriginalSize = New System.Drawing.Size(421, 659)
        Me.DockPanel2.Size = New System.Drawing.Size(421, 659)
        Me.DockPanel2.Text = "Ön İzleme"
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Controls.Add(Me.UserObredexPreview1)
        Me.DockPanel2_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        Me.DockPanel2_Container.Size = New System.Drawing.Size(421, 659)
        Me.DockPanel2_Container.TabIndex = 0
        '
        'UserObredexPreview1
        '
        Me.UserObredexPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserObredexPreview1.Location = New System.Drawing.Point(0, 0)
        Me.UserObredexPreview1.Margin = New System.Windows.Forms.Padding(1)
        Me.UserObredexPreview1.Name = "UserObredexPreview1"
        Me.UserObredexPreview1.Path = Nothing
        Me.UserObredexPreview1.Size = New System.Drawing.Size(421, 659)
        Me.UserObredexPreview1.TabIndex = 0
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel1.ID = New System.Guid("e49c635c-44c7-49fe-b309-e59cdc6fe165")
        Me.DockPanel1.ImageOptions.Image = CType(resources.GetObject("DockPanel1.ImageOptions.Image"), System.Drawing.Image)
        Me.DockPanel1.Location = New System.Drawing.Point(4, 26)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(421, 659)
        Me.DockPanel1.Size = New System.Drawing.Size(421, 659)
        Me.DockPanel1.Text = "Özellikler"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.PanelControl4)
        Me.DockPanel1_Container.Controls.Add(Me.pnlUretici)
        Me.DockPanel1_Container.Controls.Add(Me.PanelControl3)
        Me.DockPanel1_Container.Controls.Add(Me.pnlUzanti)
        Me.DockPanel1_Container.Controls.Add(Me.PanelControl2)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(421, 659)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.LabelControl6)
        Me.PanelControl4.Controls.Add(Me.InfoYol)
        Me.PanelControl4.Controls.Add(Me.InfoKonum)
        Me.PanelControl4.Controls.Add(Me.chkReadOnly)
        Me.PanelControl4.Controls.Add(Me.chkArsiv)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 274)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(421, 138)
        Me.PanelControl4.TabIndex = 37
        '
        'LabelControl4
        '
        Me.LabelControl4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl4.ImageOptions.Image = CType(resources.GetObject("LabelControl4.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl4.Location = New System.Drawing.Point(7, 8)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(81, 20)
        Me.LabelControl4.TabIndex = 27
        Me.LabelControl4.Text = "Dosya Yolu :"
        '
        'LabelControl6
        '
        Me.LabelControl6.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl6.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl6.ImageOptions.Image = CType(resources.GetObject("LabelControl6.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl6.Location = New System.Drawing.Point(7, 55)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(60, 20)
        Me.LabelControl6.TabIndex = 27
        Me.LabelControl6.Text = "Konum :"
        '
        'InfoYol
        '
        Me.InfoYol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoYol.Location = New System.Drawing.Point(7, 31)
        Me.InfoYol.Name = "InfoYol"
        Me.InfoYol.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.InfoYol.Properties.Appearance.Options.UseBorderColor = True
        Me.InfoYol.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.InfoYol.Properties.ReadOnly = True
        Me.InfoYol.Size = New System.Drawing.Size(408, 18)
        Me.InfoYol.TabIndex = 28
        '
        'InfoKonum
        '
        Me.InfoKonum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoKonum.Location = New System.Drawing.Point(7, 79)
        Me.InfoKonum.Name = "InfoKonum"
        Me.InfoKonum.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.InfoKonum.Properties.Appearance.Options.UseBorderColor = True
        Me.InfoKonum.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.InfoKonum.Properties.ReadOnly = True
        Me.InfoKonum.Size = New System.Drawing.Size(408, 18)
        Me.InfoKonum.TabIndex = 28
        '
        'chkReadOnly
        '
        Me.chkReadOnly.Location = New System.Drawing.Point(7, 108)
        Me.chkReadOnly.Name = "chkReadOnly"
        Me.chkReadOnly.Properties.Caption = "Salt Okunur"
        Me.chkReadOnly.Properties.ReadOnly = True
        Me.chkReadOnly.Size = New System.Drawing.Size(82, 20)
        Me.chkReadOnly.TabIndex = 29
        '
        'chkArsiv
        '
        Me.chkArsiv.Location = New System.Drawing.Point(98, 108)
        Me.chkArsiv.Name = "chkArsiv"
        Me.chkArsiv.Properties.Caption = "Arşiv"
        Me.chkArsiv.Properties.ReadOnly = True
        Me.chkArsiv.Size = New System.Drawing.Size(82, 20)
        Me.chkArsiv.TabIndex = 29
        '
        'pnlUretici
        '
        Me.pnlUretici.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlUretici.Controls.Add(Me.LabelControl7)
        Me.pnlUretici.Controls.Add(Me.InfoUretici)
        Me.pnlUretici.Controls.Add(Me.InfoVersion)
        Me.pnlUretici.Controls.Add(Me.InfoUrun)
        Me.pnlUretici.Controls.Add(Me.InfoTelifHakki)
        Me.pnlUretici.Controls.Add(Me.InfoOzgun)
        Me.pnlUretici.Controls.Add(Me.SeparatorControl1)
        Me.pnlUretici.Controls.Add(Me.LabelControl11)
        Me.pnlUretici.Controls.Add(Me.LabelControl8)
        Me.pnlUretici.Controls.Add(Me.LabelControl12)
        Me.pnlUretici.Controls.Add(Me.LabelControl14)
        Me.pnlUretici.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUretici.Location = New System.Drawing.Point(0, 151)
        Me.pnlUretici.Name = "pnlUretici"
        Me.pnlUretici.Size = New System.Drawing.Size(421, 123)
        Me.pnlUretici.TabIndex = 38
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(7, 8)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl7.TabIndex = 27
        Me.LabelControl7.Text = "Üretici :"
        '
        'InfoUretici
        '
        Me.InfoUretici.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoUretici.AutoEllipsis = True
        Me.InfoUretici.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoUretici.Location = New System.Drawing.Point(104, 5)
        Me.InfoUretici.Margin = New System.Windows.Forms.Padding(2)
        Me.InfoUretici.Name = "InfoUretici"
        Me.InfoUretici.Size = New System.Drawing.Size(310, 19)
        Me.InfoUretici.TabIndex = 22
        Me.InfoUretici.Text = "15.1555 KB"
        '
        'InfoVersion
        '
        Me.InfoVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoVersion.AutoEllipsis = True
        Me.InfoVersion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoVersion.Location = New System.Drawing.Point(104, 51)
        Me.InfoVersion.Margin = New System.Windows.Forms.Padding(2)
        Me.InfoVersion.Name = "InfoVersion"
        Me.InfoVersion.Size = New System.Drawing.Size(310, 19)
        Me.InfoVersion.TabIndex = 22
        Me.InfoVersion.Text = "15.1555 KB"
        '
        'InfoUrun
        '
        Me.InfoUrun.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoUrun.AutoEllipsis = True
        Me.InfoUrun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoUrun.Location = New System.Drawing.Point(104, 28)
        Me.InfoUrun.Margin = New System.Windows.Forms.Padding(2)
        Me.InfoUrun.Name = "InfoUrun"
        Me.InfoUrun.Size = New System.Drawing.Size(310, 19)
        Me.InfoUrun.TabIndex = 22
        Me.InfoUrun.Text = "15.1555 KB"
        '
        'InfoTelifHakki
        '
        Me.InfoTelifHakki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoTelifHakki.AutoEllipsis = True
        Me.InfoTelifHakki.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoTelifHakki.Location = New System.Drawing.Point(104, 74)
        Me.InfoTelifHakki.Margin = New System.Windows.Forms.Padding(2)
        Me.InfoTelifHakki.Name = "InfoTelifHakki"
        Me.InfoTelifHakki.Size = New System.Drawing.Size(310, 19)
        Me.InfoTelifHakki.TabIndex = 22
        Me.InfoTelifHakki.Text = "15.1555 KB"
        '
        'InfoOzgun
        '
        Me.InfoOzgun.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoOzgun.AutoEllipsis = True
        Me.InfoOzgun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoOzgun.Location = New System.Drawing.Point(104, 97)
        Me.InfoOzgun.Margin = New System.Windows.Forms.Padding(2)
        Me.InfoOzgun.Name = "InfoOzgun"
        Me.InfoOzgun.Size = New System.Drawing.Size(310, 19)
        Me.InfoOzgun.TabIndex = 22
        Me.InfoOzgun.Text = "15.1555 KB"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SeparatorControl1.Location = New System.Drawing.Point(5, 117)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(412, 8)
        Me.SeparatorControl1.TabIndex = 25
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(7, 54)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl11.TabIndex = 27
        Me.LabelControl11.Text = "Ürün Sürümü :"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(7, 31)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl8.TabIndex = 27
        Me.LabelControl8.Text = "Ürün Adı :"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(7, 77)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl12.TabIndex = 27
        Me.LabelControl12.Text = "Telif Hakkı :"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(7, 100)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl14.TabIndex = 27
        Me.LabelControl14.Text = "Özgün Dosya Adı :"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.InfoOlusturmaZamani)
        Me.PanelControl3.Controls.Add(Me.InfoDuzenlenmeZamani)
        Me.PanelControl3.Controls.Add(Me.SeparatorControl3)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 97)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(421, 54)
        Me.PanelControl3.TabIndex = 36
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(7, 9)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl2.TabIndex = 27
        Me.LabelControl2.Text = "Oluşturma :"
        '
        'InfoOlusturmaZamani
        '
        Me.InfoOlusturmaZamani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoOlusturmaZamani.AutoEllipsis = True
        Me.InfoOlusturmaZamani.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoOlusturmaZamani.Location = New System.Drawing.Point(104, 6)
        Me.InfoOlusturmaZamani.Margin = New System.Windows.Forms.Padding(2)
        Me.InfoOlusturmaZamani.Name = "InfoOlusturmaZamani"
        Me.InfoOlusturmaZamani.Size = New System.Drawing.Size(310, 19)
        Me.InfoOlusturmaZamani.TabIndex = 22
        Me.InfoOlusturmaZamani.Text = "15.1555 KB"
        '
        'InfoDuzenlenmeZamani
        '
        Me.InfoDuzenlenmeZamani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoDuzenlenmeZamani.AutoEllipsis = True
        Me.InfoDuzenlenmeZamani.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoDuzenlenmeZamani.Location = New System.Drawing.Point(104, 29)
        Me.InfoDuzenlenmeZamani.Margin = New System.Windows.Forms.Padding(2)
        Me.InfoDuzenlenmeZamani.Name = "InfoDuzenlenmeZamani"
        Me.InfoDuzenlenmeZamani.Size = New System.Drawing.Size(310, 19)
        Me.InfoDuzenlenmeZamani.TabIndex = 22
        Me.InfoDuzenlenmeZamani.Text = "15.1555 KB"
        '
        'SeparatorControl3
        '
        Me.SeparatorControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SeparatorControl3.Location = New System.Drawing.Point(3, 49)
        Me.SeparatorControl3.Name = "SeparatorControl3"
        Me.SeparatorControl3.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl3.Size = New System.Drawing.Size(414, 8)
        Me.SeparatorControl3.TabIndex = 25
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(7, 32)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl3.TabIndex = 27
        Me.LabelControl3.Text = "Değiştirme :"
        '
        'pnlUzanti
        '
        Me.pnlUzanti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlUzanti.Controls.Add(Me.InfoUzanti)
        Me.pnlUzanti.Controls.Add(Me.InfoSize)
        Me.pnlUzanti.Controls.Add(Me.SeparatorControl4)
        Me.pnlUzanti.Controls.Add(Me.LabelControl1)
        Me.pnlUzanti.Controls.Add(Me.LabelControl5)
        Me.pnlUzanti.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUzanti.Location = New System.Drawing.Point(0, 43)
        Me.pnlUzanti.Name = "pnlUzanti"
        Me.pnlUzanti.Size = New System.Drawing.Size(421, 54)
        Me.pnlUzanti.TabIndex = 35
        '
        'InfoUzanti
        '
        Me.InfoUzanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoUzanti.AutoEllipsis = True
        Me.InfoUzanti.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoUzanti.Location = New System.Drawing.Point(104, 2)
        Me.InfoUzanti.Margin = New System.Windows.Forms.Padding(2)
        Me.InfoUzanti.Name = "InfoUzanti"
        Me.InfoUzanti.Size = New System.Drawing.Size(310, 19)
        Me.InfoUzanti.TabIndex = 23
        Me.InfoUzanti.Text = "15.1555 KB"
        '
        'InfoSize
        '
        Me.InfoSize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoSize.AutoEllipsis = True
        Me.InfoSize.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoSize.Location = New System.Drawing.Point(104, 25)
        Me.InfoSize.Margin = New System.Windows.Forms.Padding(2)
        Me.InfoSize.Name = "InfoSize"
        Me.InfoSize.Size = New System.Drawing.Size(310, 19)
        Me.InfoSize.TabIndex = 23
        Me.InfoSize.Text = "15.1555 KB"
        '
        'SeparatorControl4
        '
        Me.SeparatorControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SeparatorControl4.Location = New System.Drawing.Point(3, 48)
        Me.SeparatorControl4.Name = "SeparatorControl4"
        Me.SeparatorControl4.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl4.Size = New System.Drawing.Size(414, 8)
        Me.SeparatorControl4.TabIndex = 25
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(7, 28)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl1.TabIndex = 27
        Me.LabelControl1.Text = "Boyut :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(7, 5)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl5.TabIndex = 27
        Me.LabelControl5.Text = "Uzantı :"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PictureEdit1)
        Me.PanelControl2.Controls.Add(Me.SeparatorControl2)
        Me.PanelControl2.Controls.Add(Me.InfoName)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(421, 43)
        Me.PanelControl2.TabIndex = 34
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EnterMoveNextControl = True
        Me.PictureEdit1.Location = New System.Drawing.Point(3, 2)
        Me.PictureEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.AllowZoom = DevExpress.Utils.DefaultBoolean.[False]
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.PictureAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.PictureEdit1.Properties.ReadOnly = True
        Me.PictureEdit1.Properties.ShowEditMenuItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(39, 39)
        Me.PictureEdit1.TabIndex = 21
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SeparatorControl2.Location = New System.Drawing.Point(3, 38)
        Me.SeparatorControl2.Name = "SeparatorControl2"
        Me.SeparatorControl2.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl2.Size = New System.Drawing.Size(414, 8)
        Me.SeparatorControl2.TabIndex = 25
        '
        'InfoName
        '
        Me.InfoName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoName.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.InfoName.Appearance.Options.UseFont = True
        Me.InfoName.AutoEllipsis = True
        Me.InfoName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoName.Location = New System.Drawing.Point(46, 12)
        Me.InfoName.Margin = New System.Windows.Forms.Padding(2)
        Me.InfoName.Name = "InfoName"
        Me.InfoName.Size = New System.Drawing.Size(369, 19)
        Me.InfoName.TabIndex = 24
        Me.InfoName.Text = "Obredex.txt"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "Ön İzleme"
        Me.BarEditItem1.Edit = Me.chkReadOnly.Properties
        Me.BarEditItem1.Id = 14
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Önizleme"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'SeparatorControl5
        '
        Me.SeparatorControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SeparatorControl5.Location = New System.Drawing.Point(0, 55)
        Me.SeparatorControl5.Name = "SeparatorControl5"
        Me.SeparatorControl5.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl5.Size = New System.Drawing.Size(1196, 7)
        Me.SeparatorControl5.TabIndex = 26
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'userDocument
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl7)
        Me.Controls.Add(Me.hideContainerRight)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "userDocument"
        Me.Size = New System.Drawing.Size(1220, 688)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOnIzleme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hideContainerRight.ResumeLayout(False)
        Me.panelContainer1.ResumeLayout(False)
        Me.DockPanel2.ResumeLayout(False)
        Me.DockPanel2_Container.ResumeLayout(False)
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.InfoYol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoKonum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReadOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArsiv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlUretici, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUretici.ResumeLayout(False)
        Me.pnlUretici.PerformLayout()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlUzanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUzanti.ResumeLayout(False)
        Me.pnlUzanti.PerformLayout()
        CType(Me.SeparatorControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
