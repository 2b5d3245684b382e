<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userFinansTopluPlan
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl överskrider och rengör komponentlistan.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Krävs av Windows Form-designern
    Private components As System.ComponentModel.IContainer

    'OBS: Följande procedur krävs av Windows Form-designern
    'Den kan ändras med hjälp av Windows Form-designern.  
    'Ändra den inte med hjälp av kodredigeraren.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFinansOdemePlan = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFINPLNTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dateOdeme = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colFINPLNISLEM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secIslem = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.coFINPLNVADETAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFINPLNTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFINPLNODEMETAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFINPLNODENENTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFINPLNACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFINPLNKATEGORI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lookKategori = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colFINPLNDOVIZKODU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDovizKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colFINPLNDOVIZTURU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDovizTur = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colFINPLNID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.comboDovizKod = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.comboDovizTur = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.comboKartTip = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.secKartKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFinansOdemePlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateOdeme.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateOdeme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secIslem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lookKategori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDovizKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDovizTur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboDovizKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboDovizTur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboKartTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKartKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewFinansOdemePlan
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.comboDovizKod, Me.comboDovizTur, Me.comboKartTip, Me.secKartKod, Me.lookKategori, Me.dateOdeme, Me.secIslem, Me.RepositoryItemCheckEdit1, Me.secDovizKod, Me.secDovizTur})
        Me.GridControl1.Size = New System.Drawing.Size(1339, 568)
        Me.GridControl1.TabIndex = 10
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFinansOdemePlan})
        '
        'GridViewFinansOdemePlan
        '
        Me.GridViewFinansOdemePlan.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewFinansOdemePlan.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewFinansOdemePlan.ColumnPanelRowHeight = 30
        Me.GridViewFinansOdemePlan.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFINPLNTAR, Me.colFINPLNISLEM, Me.coFINPLNVADETAR, Me.colFINPLNTUTAR, Me.colFINPLNODEMETAR, Me.colFINPLNODENENTUTAR, Me.colFINPLNACIKLAMA, Me.colFINPLNKATEGORI, Me.colFINPLNDOVIZKODU, Me.colFINPLNDOVIZTURU, Me.colFINPLNID, Me.GridColumn1})
        Me.GridViewFinansOdemePlan.GridControl = Me.GridControl1
        Me.GridViewFinansOdemePlan.IndicatorWidth = 40
        Me.GridViewFinansOdemePlan.Name = "GridViewFinansOdemePlan"
        Me.GridViewFinansOdemePlan.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewFinansOdemePlan.OptionsView.ColumnAutoWidth = False
        Me.GridViewFinansOdemePlan.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewFinansOdemePlan.OptionsView.ShowFooter = True
        Me.GridViewFinansOdemePlan.OptionsView.ShowGroupPanel = False
        Me.GridViewFinansOdemePlan.RowHeight = 25
        '
        'colFINPLNTAR
        '
        Me.colFINPLNTAR.Caption = "Tarih"
        Me.colFINPLNTAR.ColumnEdit = Me.dateOdeme
        Me.colFINPLNTAR.FieldName = "FINPLNTAR"
        Me.colFINPLNTAR.Name = "colFINPLNTAR"
        Me.colFINPLNTAR.Width = 91
        '
        'dateOdeme
        '
        Me.dateOdeme.AutoHeight = False
        Me.dateOdeme.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateOdeme.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateOdeme.Name = "dateOdeme"
        '
        'colFINPLNISLEM
        '
        Me.colFINPLNISLEM.Caption = "İşlem Cinsi"
        Me.colFINPLNISLEM.ColumnEdit = Me.secIslem
        Me.colFINPLNISLEM.FieldName = "FINPLNISLEM"
        Me.colFINPLNISLEM.Name = "colFINPLNISLEM"
        Me.colFINPLNISLEM.Visible = True
        Me.colFINPLNISLEM.VisibleIndex = 0
        Me.colFINPLNISLEM.Width = 120
        '
        'secIslem
        '
        Me.secIslem.AutoHeight = False
        Me.secIslem.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secIslem.Items.AddRange(New Object() {"Ödeme", "Tahsilat"})
        Me.secIslem.Name = "secIslem"
        Me.secIslem.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'coFINPLNVADETAR
        '
        Me.coFINPLNVADETAR.Caption = "Vade Tarihi"
        Me.coFINPLNVADETAR.ColumnEdit = Me.dateOdeme
        Me.coFINPLNVADETAR.FieldName = "FINPLNVADETAR"
        Me.coFINPLNVADETAR.Name = "coFINPLNVADETAR"
        Me.coFINPLNVADETAR.Visible = True
        Me.coFINPLNVADETAR.VisibleIndex = 3
        Me.coFINPLNVADETAR.Width = 138
        '
        'colFINPLNTUTAR
        '
        Me.colFINPLNTUTAR.Caption = "Tutar"
        Me.colFINPLNTUTAR.FieldName = "FINPLNTUTAR"
        Me.colFINPLNTUTAR.Name = "colFINPLNTUTAR"
        Me.colFINPLNTUTAR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FINPLNTUTAR", "{0:n2}")})
        Me.colFINPLNTUTAR.Visible = True
        Me.colFINPLNTUTAR.VisibleIndex = 4
        Me.colFINPLNTUTAR.Width = 126
        '
        'colFINPLNODEMETAR
        '
        Me.colFINPLNODEMETAR.Caption = "Ödeme Tarihi"
        Me.colFINPLNODEMETAR.ColumnEdit = Me.dateOdeme
        Me.colFINPLNODEMETAR.FieldName = "FINPLNODEMETAR"
        Me.colFINPLNODEMETAR.Name = "colFINPLNODEMETAR"
        Me.colFINPLNODEMETAR.Visible = True
        Me.colFINPLNODEMETAR.VisibleIndex = 6
        Me.colFINPLNODEMETAR.Width = 102
        '
        'colFINPLNODENENTUTAR
        '
        Me.colFINPLNODENENTUTAR.Caption = "Ödenen Tutar"
        Me.colFINPLNODENENTUTAR.FieldName = "FINPLNODENENTUTAR"
        Me.colFINPLNODENENTUTAR.Name = "colFINPLNODENENTUTAR"
        Me.colFINPLNODENENTUTAR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FINPLNODENENTUTAR", "{0:n2}")})
        Me.colFINPLNODENENTUTAR.Visible = True
        Me.colFINPLNODENENTUTAR.VisibleIndex = 5
        Me.colFINPLNODENENTUTAR.Width = 152
        '
        'colFINPLNACIKLAMA
        '
        Me.colFINPLNACIKLAMA.Caption = "Açıklama"
        Me.colFINPLNACIKLAMA.FieldName = "FINPLNACIKLAMA"
        Me.colFINPLNACIKLAMA.Name = "colFINPLNACIKLAMA"
        Me.colFINPLNACIKLAMA.Visible = True
        Me.colFINPLNACIKLAMA.VisibleIndex = 7
        Me.colFINPLNACIKLAMA.Width = 224
        '
        'colFINPLNKATEGORI
        '
        Me.colFINPLNKATEGORI.Caption = "Ödeme / Tahsilat Şekli"
        Me.colFINPLNKATEGORI.ColumnEdit = Me.lookKategori
        Me.colFINPLNKATEGORI.FieldName = "FINPLNKATEGORI"
        Me.colFINPLNKATEGORI.Name = "colFINPLNKATEGORI"
        Me.colFINPLNKATEGORI.Visible = True
        Me.colFINPLNKATEGORI.VisibleIndex = 1
        Me.colFINPLNKATEGORI.Width = 135
        '
        'lookKategori
        '
        Me.lookKategori.AutoHeight = False
        Me.lookKategori.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lookKategori.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATID", "PLANKATID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATADI", "Kategori Adı"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATBASLIK", "Kategori Başlık")})
        Me.lookKategori.Name = "lookKategori"
        Me.lookKategori.NullText = ""
        '
        'colFINPLNDOVIZKODU
        '
        Me.colFINPLNDOVIZKODU.Caption = "Döviz Kodu"
        Me.colFINPLNDOVIZKODU.ColumnEdit = Me.secDovizKod
        Me.colFINPLNDOVIZKODU.FieldName = "FINPLNDDOVIZKODU"
        Me.colFINPLNDOVIZKODU.Name = "colFINPLNDOVIZKODU"
        Me.colFINPLNDOVIZKODU.Visible = True
        Me.colFINPLNDOVIZKODU.VisibleIndex = 2
        Me.colFINPLNDOVIZKODU.Width = 93
        '
        'secDovizKod
        '
        Me.secDovizKod.AutoHeight = False
        EditorButtonImageOptions13.Image = Global.IxvaVia.My.Resources.Resources.arama_16x161
        Me.secDovizKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secDovizKod.Name = "secDovizKod"
        '
        'colFINPLNDOVIZTURU
        '
        Me.colFINPLNDOVIZTURU.Caption = "Döviz Türü"
        Me.colFINPLNDOVIZTURU.ColumnEdit = Me.secDovizTur
        Me.colFINPLNDOVIZTURU.FieldName = "FINPLNDOVIZTURU"
        Me.colFINPLNDOVIZTURU.Name = "colFINPLNDOVIZTURU"
        '
        'secDovizTur
        '
        Me.secDovizTur.AutoHeight = False
        EditorButtonImageOptions14.Image = Global.IxvaVia.My.Resources.Resources.arama_16x161
        Me.secDovizTur.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secDovizTur.Name = "secDovizTur"
        '
        'colFINPLNID
        '
        Me.colFINPLNID.Caption = "Kayıt No"
        Me.colFINPLNID.FieldName = "FINPLNID"
        Me.colFINPLNID.Name = "colFINPLNID"
        Me.colFINPLNID.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Ödendi ?"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn1.FieldName = "FINPLNODENDIFLAG"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 8
        Me.GridColumn1.Width = 133
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ReadOnly = True
        '
        'comboDovizKod
        '
        Me.comboDovizKod.AutoHeight = False
        Me.comboDovizKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.comboDovizKod.Items.AddRange(New Object() {"TL", "USD", "EURO"})
        Me.comboDovizKod.Name = "comboDovizKod"
        Me.comboDovizKod.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'comboDovizTur
        '
        Me.comboDovizTur.AutoHeight = False
        Me.comboDovizTur.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.comboDovizTur.Items.AddRange(New Object() {"", "MBNKALS", "MBNKSAT", "MBNKEALS", "MBNKESAT"})
        Me.comboDovizTur.Name = "comboDovizTur"
        Me.comboDovizTur.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'comboKartTip
        '
        Me.comboKartTip.AutoHeight = False
        Me.comboKartTip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.comboKartTip.Items.AddRange(New Object() {"Cari", "Kasa", "Banka"})
        Me.comboKartTip.Name = "comboKartTip"
        Me.comboKartTip.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'secKartKod
        '
        Me.secKartKod.AutoHeight = False
        EditorButtonImageOptions15.Image = Global.IxvaVia.My.Resources.Resources.arama_16x161
        Me.secKartKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.secKartKod.Name = "secKartKod"
        '
        'userFinansTopluPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "userFinansTopluPlan"
        Me.Size = New System.Drawing.Size(1339, 568)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFinansOdemePlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateOdeme.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateOdeme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secIslem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lookKategori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDovizKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDovizTur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboDovizKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboDovizTur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboKartTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKartKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents colFINPLNTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dateOdeme As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colFINPLNISLEM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secIslem As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents coFINPLNVADETAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFINPLNTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFINPLNODEMETAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFINPLNODENENTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFINPLNACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFINPLNKATEGORI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lookKategori As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents comboKartTip As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents secKartKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colFINPLNDOVIZKODU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents comboDovizKod As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colFINPLNDOVIZTURU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents comboDovizTur As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colFINPLNID As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewFinansOdemePlan As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents secDovizKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secDovizTur As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
