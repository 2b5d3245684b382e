<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userStokHareket
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewUrunFisKalemListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSTKHARTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARREFNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARTIPI2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARGCFLAG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secGCFLAG = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSTKHARKAYONC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISDEPOBIT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colSTKFISOZELFISBIT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARIADEBIT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARKAYNAK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKaynak = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSTKHARSTKKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARSTKCINS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARSTKBRM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHAROZDESKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARFIYAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARKDVYUZ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYUZ1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYTUT1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARKDVMATRAH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARKDVTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARTOPLAMTUT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARSIRANO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARNETTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARNETFIYAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMALIYET = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHAROTVMATRAH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHAROTVTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISACIKLAMA1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISACIKLAMA2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKFISACIKLAMA3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHAROZKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARPARTINO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARCARKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARCARUNVAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARREFNO2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARANADEPO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARKARDEPO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARMIKTAR5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARDOVKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARDOVTUR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARDOVTUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYUZ2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYUZ3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYUZ4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARISKYUZ5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARVADETAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARACIKLAMA1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARACIKLAMA2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARACIKLAMA3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARFIYTIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARDOVFIYAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARBARKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKHARDOVKUR = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewUrunFisKalemListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secGCFLAG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKaynak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewUrunFisKalemListesi
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secKaynak, Me.secGCFLAG, Me.RepositoryItemCheckEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(995, 475)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewUrunFisKalemListesi})
        '
        'GridViewUrunFisKalemListesi
        '
        Me.GridViewUrunFisKalemListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSTKHARTAR, Me.colSTKHARREFNO, Me.colSTKHARTIPI2, Me.colSTKHARGCFLAG, Me.colSTKHARKAYONC, Me.colSTKFISDEPOBIT, Me.colSTKFISOZELFISBIT, Me.colSTKHARIADEBIT, Me.colSTKHARKAYNAK, Me.colSTKHARSTKKOD, Me.colSTKHARSTKCINS, Me.colSTKHARSTKBRM, Me.colSTKHAROZDESKOD, Me.colSTKHARMIKTAR, Me.colSTKHARFIYAT, Me.colSTKHARTUTAR, Me.colSTKHARACIKLAMA, Me.colSTKHARKDVYUZ, Me.colSTKHARISKYUZ1, Me.colSTKHARISKYTUT1, Me.colSTKHARKDVMATRAH, Me.colSTKHARKDVTUTAR, Me.colSTKHARTOPLAMTUT, Me.colSTKHARSIRANO, Me.colSTKHARNETTUTAR, Me.colSTKHARNETFIYAT, Me.colSTKHARMALIYET, Me.colSTKHAROTVMATRAH, Me.colSTKHAROTVTUTAR, Me.colSTKFISOZKOD1, Me.colSTKFISOZKOD2, Me.colSTKFISOZKOD3, Me.colSTKFISACIKLAMA1, Me.colSTKFISACIKLAMA2, Me.colSTKFISACIKLAMA3, Me.colSTKHAROZKOD, Me.colSTKHARPARTINO, Me.colSTKHARCARKOD, Me.colSTKHARCARUNVAN, Me.colSTKHARREFNO2, Me.colSTKHARANADEPO, Me.colSTKHARKARDEPO, Me.colSTKHARMIKTAR2, Me.colSTKHARMIKTAR3, Me.colSTKHARMIKTAR4, Me.colSTKHARMIKTAR5, Me.colSTKHARDOVKOD, Me.colSTKHARDOVTUR, Me.colSTKHARDOVTUTAR, Me.colSTKHARISKYUZ2, Me.colSTKHARISKYUZ3, Me.colSTKHARISKYUZ4, Me.colSTKHARISKYUZ5, Me.colSTKHARVADETAR, Me.colSTKHARACIKLAMA1, Me.colSTKHARACIKLAMA2, Me.colSTKHARACIKLAMA3, Me.colSTKHARFIYTIP, Me.colSTKHARDOVFIYAT, Me.colSTKHARBARKOD, Me.colSTKHARDOVKUR})
        Me.GridViewUrunFisKalemListesi.GridControl = Me.GridControl1
        Me.GridViewUrunFisKalemListesi.Name = "GridViewUrunFisKalemListesi"
        '
        'colSTKHARTAR
        '
        Me.colSTKHARTAR.Caption = "Stok Hareket Tarihi"
        Me.colSTKHARTAR.FieldName = "STKHARTAR"
        Me.colSTKHARTAR.Name = "colSTKHARTAR"
        Me.colSTKHARTAR.ShowUnboundExpressionMenu = True
        Me.colSTKHARTAR.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKKOD", "{0}")})
        Me.colSTKHARTAR.Visible = True
        Me.colSTKHARTAR.VisibleIndex = 0
        Me.colSTKHARTAR.Width = 86
        '
        'colSTKHARREFNO
        '
        Me.colSTKHARREFNO.Caption = "Hareket Referans No"
        Me.colSTKHARREFNO.FieldName = "STKHARREFNO"
        Me.colSTKHARREFNO.Name = "colSTKHARREFNO"
        Me.colSTKHARREFNO.Visible = True
        Me.colSTKHARREFNO.VisibleIndex = 1
        Me.colSTKHARREFNO.Width = 111
        '
        'colSTKHARTIPI2
        '
        Me.colSTKHARTIPI2.Caption = "Hareket Tipi"
        Me.colSTKHARTIPI2.FieldName = "STKHARTIPI2"
        Me.colSTKHARTIPI2.Name = "colSTKHARTIPI2"
        Me.colSTKHARTIPI2.Visible = True
        Me.colSTKHARTIPI2.VisibleIndex = 3
        Me.colSTKHARTIPI2.Width = 118
        '
        'colSTKHARGCFLAG
        '
        Me.colSTKHARGCFLAG.Caption = "Giriş Çıkış"
        Me.colSTKHARGCFLAG.ColumnEdit = Me.secGCFLAG
        Me.colSTKHARGCFLAG.FieldName = "STKHARGCFLAG"
        Me.colSTKHARGCFLAG.Name = "colSTKHARGCFLAG"
        Me.colSTKHARGCFLAG.Visible = True
        Me.colSTKHARGCFLAG.VisibleIndex = 4
        '
        'secGCFLAG
        '
        Me.secGCFLAG.AutoHeight = False
        Me.secGCFLAG.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secGCFLAG.Name = "secGCFLAG"
        Me.secGCFLAG.NullText = ""
        '
        'colSTKHARKAYONC
        '
        Me.colSTKHARKAYONC.Caption = "Kayıt Önceliği"
        Me.colSTKHARKAYONC.FieldName = "STKHARKAYONC"
        Me.colSTKHARKAYONC.Name = "colSTKHARKAYONC"
        Me.colSTKHARKAYONC.Visible = True
        Me.colSTKHARKAYONC.VisibleIndex = 5
        Me.colSTKHARKAYONC.Width = 101
        '
        'colSTKFISDEPOBIT
        '
        Me.colSTKFISDEPOBIT.Caption = "Depo"
        Me.colSTKFISDEPOBIT.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colSTKFISDEPOBIT.FieldName = "STKFISDEPOBIT"
        Me.colSTKFISDEPOBIT.Name = "colSTKFISDEPOBIT"
        Me.colSTKFISDEPOBIT.Visible = True
        Me.colSTKFISDEPOBIT.VisibleIndex = 6
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'colSTKFISOZELFISBIT
        '
        Me.colSTKFISOZELFISBIT.Caption = "Özel Fiş"
        Me.colSTKFISOZELFISBIT.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colSTKFISOZELFISBIT.FieldName = "STKFISOZELFISBIT"
        Me.colSTKFISOZELFISBIT.Name = "colSTKFISOZELFISBIT"
        Me.colSTKFISOZELFISBIT.Visible = True
        Me.colSTKFISOZELFISBIT.VisibleIndex = 7
        '
        'colSTKHARIADEBIT
        '
        Me.colSTKHARIADEBIT.Caption = "İade"
        Me.colSTKHARIADEBIT.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colSTKHARIADEBIT.FieldName = "STKHARIADEBIT"
        Me.colSTKHARIADEBIT.Name = "colSTKHARIADEBIT"
        Me.colSTKHARIADEBIT.Visible = True
        Me.colSTKHARIADEBIT.VisibleIndex = 8
        '
        'colSTKHARKAYNAK
        '
        Me.colSTKHARKAYNAK.Caption = "Kaynak"
        Me.colSTKHARKAYNAK.ColumnEdit = Me.secKaynak
        Me.colSTKHARKAYNAK.FieldName = "STKHARKAYNAK"
        Me.colSTKHARKAYNAK.Name = "colSTKHARKAYNAK"
        Me.colSTKHARKAYNAK.Visible = True
        Me.colSTKHARKAYNAK.VisibleIndex = 9
        Me.colSTKHARKAYNAK.Width = 97
        '
        'secKaynak
        '
        Me.secKaynak.AutoHeight = False
        Me.secKaynak.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKaynak.Name = "secKaynak"
        Me.secKaynak.NullText = ""
        '
        'colSTKHARSTKKOD
        '
        Me.colSTKHARSTKKOD.Caption = "Stok Kodu"
        Me.colSTKHARSTKKOD.FieldName = "STKHARSTKKOD"
        Me.colSTKHARSTKKOD.Name = "colSTKHARSTKKOD"
        Me.colSTKHARSTKKOD.Visible = True
        Me.colSTKHARSTKKOD.VisibleIndex = 13
        '
        'colSTKHARSTKCINS
        '
        Me.colSTKHARSTKCINS.Caption = "Stok Cinsi"
        Me.colSTKHARSTKCINS.FieldName = "STKHARSTKCINS"
        Me.colSTKHARSTKCINS.Name = "colSTKHARSTKCINS"
        Me.colSTKHARSTKCINS.Visible = True
        Me.colSTKHARSTKCINS.VisibleIndex = 14
        '
        'colSTKHARSTKBRM
        '
        Me.colSTKHARSTKBRM.Caption = "Birim"
        Me.colSTKHARSTKBRM.FieldName = "STKHARSTKBRM"
        Me.colSTKHARSTKBRM.Name = "colSTKHARSTKBRM"
        Me.colSTKHARSTKBRM.Visible = True
        Me.colSTKHARSTKBRM.VisibleIndex = 15
        '
        'colSTKHAROZDESKOD
        '
        Me.colSTKHAROZDESKOD.Caption = "Özdeş Kod"
        Me.colSTKHAROZDESKOD.FieldName = "STKHAROZDESKOD"
        Me.colSTKHAROZDESKOD.Name = "colSTKHAROZDESKOD"
        Me.colSTKHAROZDESKOD.Visible = True
        Me.colSTKHAROZDESKOD.VisibleIndex = 50
        '
        'colSTKHARMIKTAR
        '
        Me.colSTKHARMIKTAR.Caption = "Miktar"
        Me.colSTKHARMIKTAR.FieldName = "STKHARMIKTAR"
        Me.colSTKHARMIKTAR.Name = "colSTKHARMIKTAR"
        Me.colSTKHARMIKTAR.Visible = True
        Me.colSTKHARMIKTAR.VisibleIndex = 16
        '
        'colSTKHARFIYAT
        '
        Me.colSTKHARFIYAT.Caption = "Fiyat"
        Me.colSTKHARFIYAT.FieldName = "STKHARFIYAT"
        Me.colSTKHARFIYAT.Name = "colSTKHARFIYAT"
        Me.colSTKHARFIYAT.Tag = "FIYAT"
        Me.colSTKHARFIYAT.Visible = True
        Me.colSTKHARFIYAT.VisibleIndex = 22
        '
        'colSTKHARTUTAR
        '
        Me.colSTKHARTUTAR.Caption = "Tutar"
        Me.colSTKHARTUTAR.FieldName = "STKHARTUTAR"
        Me.colSTKHARTUTAR.Name = "colSTKHARTUTAR"
        Me.colSTKHARTUTAR.Tag = "FIYAT"
        Me.colSTKHARTUTAR.Visible = True
        Me.colSTKHARTUTAR.VisibleIndex = 23
        '
        'colSTKHARACIKLAMA
        '
        Me.colSTKHARACIKLAMA.Caption = "Açıklama"
        Me.colSTKHARACIKLAMA.FieldName = "STKHARACIKLAMA"
        Me.colSTKHARACIKLAMA.Name = "colSTKHARACIKLAMA"
        Me.colSTKHARACIKLAMA.Visible = True
        Me.colSTKHARACIKLAMA.VisibleIndex = 44
        Me.colSTKHARACIKLAMA.Width = 116
        '
        'colSTKHARKDVYUZ
        '
        Me.colSTKHARKDVYUZ.Caption = "Kdv(%)"
        Me.colSTKHARKDVYUZ.FieldName = "STKHARKDVYUZ"
        Me.colSTKHARKDVYUZ.Name = "colSTKHARKDVYUZ"
        Me.colSTKHARKDVYUZ.Tag = "FIYAT"
        Me.colSTKHARKDVYUZ.Visible = True
        Me.colSTKHARKDVYUZ.VisibleIndex = 24
        Me.colSTKHARKDVYUZ.Width = 112
        '
        'colSTKHARISKYUZ1
        '
        Me.colSTKHARISKYUZ1.Caption = "İsk.1 (%)"
        Me.colSTKHARISKYUZ1.FieldName = "STKHARISKYUZ1"
        Me.colSTKHARISKYUZ1.Name = "colSTKHARISKYUZ1"
        Me.colSTKHARISKYUZ1.Tag = "FIYAT"
        Me.colSTKHARISKYUZ1.Visible = True
        Me.colSTKHARISKYUZ1.VisibleIndex = 25
        '
        'colSTKHARISKYTUT1
        '
        Me.colSTKHARISKYTUT1.Caption = "İskonto Tutar 1"
        Me.colSTKHARISKYTUT1.FieldName = "STKHARISKYTUT1"
        Me.colSTKHARISKYTUT1.Name = "colSTKHARISKYTUT1"
        Me.colSTKHARISKYTUT1.Tag = "FIYAT"
        Me.colSTKHARISKYTUT1.Visible = True
        Me.colSTKHARISKYTUT1.VisibleIndex = 30
        '
        'colSTKHARKDVMATRAH
        '
        Me.colSTKHARKDVMATRAH.Caption = "Kdv Matrah"
        Me.colSTKHARKDVMATRAH.FieldName = "STKHARKDVMATRAH"
        Me.colSTKHARKDVMATRAH.Name = "colSTKHARKDVMATRAH"
        Me.colSTKHARKDVMATRAH.Tag = "FIYAT"
        Me.colSTKHARKDVMATRAH.Visible = True
        Me.colSTKHARKDVMATRAH.VisibleIndex = 31
        '
        'colSTKHARKDVTUTAR
        '
        Me.colSTKHARKDVTUTAR.Caption = "Kdv Tutar"
        Me.colSTKHARKDVTUTAR.FieldName = "STKHARKDVTUTAR"
        Me.colSTKHARKDVTUTAR.Name = "colSTKHARKDVTUTAR"
        Me.colSTKHARKDVTUTAR.Tag = "FIYAT"
        Me.colSTKHARKDVTUTAR.Visible = True
        Me.colSTKHARKDVTUTAR.VisibleIndex = 32
        '
        'colSTKHARTOPLAMTUT
        '
        Me.colSTKHARTOPLAMTUT.Caption = "Toplam Tutar"
        Me.colSTKHARTOPLAMTUT.FieldName = "STKHARTOPLAMTUT"
        Me.colSTKHARTOPLAMTUT.Name = "colSTKHARTOPLAMTUT"
        Me.colSTKHARTOPLAMTUT.Tag = "FIYAT"
        Me.colSTKHARTOPLAMTUT.Visible = True
        Me.colSTKHARTOPLAMTUT.VisibleIndex = 33
        '
        'colSTKHARSIRANO
        '
        Me.colSTKHARSIRANO.Caption = "Sıra No"
        Me.colSTKHARSIRANO.FieldName = "STKHARSIRANO"
        Me.colSTKHARSIRANO.Name = "colSTKHARSIRANO"
        Me.colSTKHARSIRANO.Visible = True
        Me.colSTKHARSIRANO.VisibleIndex = 12
        '
        'colSTKHARNETTUTAR
        '
        Me.colSTKHARNETTUTAR.Caption = "Net Tutar"
        Me.colSTKHARNETTUTAR.FieldName = "STKHARNETTUTAR"
        Me.colSTKHARNETTUTAR.Name = "colSTKHARNETTUTAR"
        Me.colSTKHARNETTUTAR.Tag = "FIYAT"
        Me.colSTKHARNETTUTAR.Visible = True
        Me.colSTKHARNETTUTAR.VisibleIndex = 34
        '
        'colSTKHARNETFIYAT
        '
        Me.colSTKHARNETFIYAT.Caption = "Net Fiyat"
        Me.colSTKHARNETFIYAT.FieldName = "STKHARNETFIYAT"
        Me.colSTKHARNETFIYAT.Name = "colSTKHARNETFIYAT"
        Me.colSTKHARNETFIYAT.Tag = "FIYAT"
        Me.colSTKHARNETFIYAT.Visible = True
        Me.colSTKHARNETFIYAT.VisibleIndex = 35
        Me.colSTKHARNETFIYAT.Width = 86
        '
        'colSTKHARMALIYET
        '
        Me.colSTKHARMALIYET.Caption = "Maliyet"
        Me.colSTKHARMALIYET.FieldName = "STKHARMALIYET"
        Me.colSTKHARMALIYET.Name = "colSTKHARMALIYET"
        Me.colSTKHARMALIYET.Tag = "FIYAT"
        Me.colSTKHARMALIYET.Visible = True
        Me.colSTKHARMALIYET.VisibleIndex = 36
        Me.colSTKHARMALIYET.Width = 182
        '
        'colSTKHAROTVMATRAH
        '
        Me.colSTKHAROTVMATRAH.Caption = "Ötv Matrah"
        Me.colSTKHAROTVMATRAH.FieldName = "STKHAROTVMATRAH"
        Me.colSTKHAROTVMATRAH.Name = "colSTKHAROTVMATRAH"
        Me.colSTKHAROTVMATRAH.Tag = "FIYAT"
        Me.colSTKHAROTVMATRAH.Visible = True
        Me.colSTKHAROTVMATRAH.VisibleIndex = 37
        '
        'colSTKHAROTVTUTAR
        '
        Me.colSTKHAROTVTUTAR.Caption = "Ötv Tutar"
        Me.colSTKHAROTVTUTAR.FieldName = "STKHAROTVTUTAR"
        Me.colSTKHAROTVTUTAR.Name = "colSTKHAROTVTUTAR"
        Me.colSTKHAROTVTUTAR.Tag = "FIYAT"
        Me.colSTKHAROTVTUTAR.Visible = True
        Me.colSTKHAROTVTUTAR.VisibleIndex = 38
        '
        'colSTKFISOZKOD1
        '
        Me.colSTKFISOZKOD1.Caption = "Fiş Özel Kod 1"
        Me.colSTKFISOZKOD1.FieldName = "STKFISOZKOD1"
        Me.colSTKFISOZKOD1.Name = "colSTKFISOZKOD1"
        Me.colSTKFISOZKOD1.Visible = True
        Me.colSTKFISOZKOD1.VisibleIndex = 52
        '
        'colSTKFISOZKOD2
        '
        Me.colSTKFISOZKOD2.Caption = "Fiş Özel Kod 2"
        Me.colSTKFISOZKOD2.FieldName = "STKFISOZKOD2"
        Me.colSTKFISOZKOD2.Name = "colSTKFISOZKOD2"
        Me.colSTKFISOZKOD2.Visible = True
        Me.colSTKFISOZKOD2.VisibleIndex = 54
        '
        'colSTKFISOZKOD3
        '
        Me.colSTKFISOZKOD3.Caption = "Fiş Özel Kod 3"
        Me.colSTKFISOZKOD3.FieldName = "STKFISOZKOD3"
        Me.colSTKFISOZKOD3.Name = "colSTKFISOZKOD3"
        Me.colSTKFISOZKOD3.Visible = True
        Me.colSTKFISOZKOD3.VisibleIndex = 53
        '
        'colSTKFISACIKLAMA1
        '
        Me.colSTKFISACIKLAMA1.Caption = "Fiş Açıklama 1"
        Me.colSTKFISACIKLAMA1.FieldName = "STKFISACIKLAMA1"
        Me.colSTKFISACIKLAMA1.Name = "colSTKFISACIKLAMA1"
        Me.colSTKFISACIKLAMA1.Visible = True
        Me.colSTKFISACIKLAMA1.VisibleIndex = 55
        '
        'colSTKFISACIKLAMA2
        '
        Me.colSTKFISACIKLAMA2.Caption = "Fiş Açıklama 2"
        Me.colSTKFISACIKLAMA2.FieldName = "STKFISACIKLAMA2"
        Me.colSTKFISACIKLAMA2.Name = "colSTKFISACIKLAMA2"
        Me.colSTKFISACIKLAMA2.Visible = True
        Me.colSTKFISACIKLAMA2.VisibleIndex = 56
        '
        'colSTKFISACIKLAMA3
        '
        Me.colSTKFISACIKLAMA3.Caption = "Fiş Açıklama 3"
        Me.colSTKFISACIKLAMA3.FieldName = "STKFISACIKLAMA3"
        Me.colSTKFISACIKLAMA3.Name = "colSTKFISACIKLAMA3"
        Me.colSTKFISACIKLAMA3.Visible = True
        Me.colSTKFISACIKLAMA3.VisibleIndex = 57
        '
        'colSTKHAROZKOD
        '
        Me.colSTKHAROZKOD.Caption = "Özel Kod"
        Me.colSTKHAROZKOD.FieldName = "STKHAROZKOD"
        Me.colSTKHAROZKOD.Name = "colSTKHAROZKOD"
        Me.colSTKHAROZKOD.Visible = True
        Me.colSTKHAROZKOD.VisibleIndex = 48
        '
        'colSTKHARPARTINO
        '
        Me.colSTKHARPARTINO.Caption = "Parti No"
        Me.colSTKHARPARTINO.FieldName = "STKHARPARTINO"
        Me.colSTKHARPARTINO.Name = "colSTKHARPARTINO"
        Me.colSTKHARPARTINO.Visible = True
        Me.colSTKHARPARTINO.VisibleIndex = 49
        '
        'colSTKHARCARKOD
        '
        Me.colSTKHARCARKOD.Caption = "Cari Kod"
        Me.colSTKHARCARKOD.FieldName = "STKHARCARKOD"
        Me.colSTKHARCARKOD.Name = "colSTKHARCARKOD"
        Me.colSTKHARCARKOD.Visible = True
        Me.colSTKHARCARKOD.VisibleIndex = 10
        Me.colSTKHARCARKOD.Width = 144
        '
        'colSTKHARCARUNVAN
        '
        Me.colSTKHARCARUNVAN.Caption = "Cari Ünvan"
        Me.colSTKHARCARUNVAN.FieldName = "STKHARCARUNVAN"
        Me.colSTKHARCARUNVAN.Name = "colSTKHARCARUNVAN"
        Me.colSTKHARCARUNVAN.Visible = True
        Me.colSTKHARCARUNVAN.VisibleIndex = 11
        Me.colSTKHARCARUNVAN.Width = 170
        '
        'colSTKHARREFNO2
        '
        Me.colSTKHARREFNO2.Caption = "Karşı Referans No"
        Me.colSTKHARREFNO2.FieldName = "STKHARREFNO2"
        Me.colSTKHARREFNO2.Name = "colSTKHARREFNO2"
        Me.colSTKHARREFNO2.Visible = True
        Me.colSTKHARREFNO2.VisibleIndex = 2
        Me.colSTKHARREFNO2.Width = 148
        '
        'colSTKHARANADEPO
        '
        Me.colSTKHARANADEPO.Caption = "Ana Depo"
        Me.colSTKHARANADEPO.FieldName = "STKHARANADEPO"
        Me.colSTKHARANADEPO.Name = "colSTKHARANADEPO"
        Me.colSTKHARANADEPO.Visible = True
        Me.colSTKHARANADEPO.VisibleIndex = 19
        Me.colSTKHARANADEPO.Width = 130
        '
        'colSTKHARKARDEPO
        '
        Me.colSTKHARKARDEPO.Caption = "Karşı Depo"
        Me.colSTKHARKARDEPO.FieldName = "STKHARKARDEPO"
        Me.colSTKHARKARDEPO.Name = "colSTKHARKARDEPO"
        Me.colSTKHARKARDEPO.Visible = True
        Me.colSTKHARKARDEPO.VisibleIndex = 20
        Me.colSTKHARKARDEPO.Width = 259
        '
        'colSTKHARMIKTAR2
        '
        Me.colSTKHARMIKTAR2.Caption = "Miktar 2"
        Me.colSTKHARMIKTAR2.FieldName = "STKHARMIKTAR2"
        Me.colSTKHARMIKTAR2.Name = "colSTKHARMIKTAR2"
        Me.colSTKHARMIKTAR2.Visible = True
        Me.colSTKHARMIKTAR2.VisibleIndex = 17
        '
        'colSTKHARMIKTAR3
        '
        Me.colSTKHARMIKTAR3.Caption = "Miktar 3"
        Me.colSTKHARMIKTAR3.FieldName = "STKHARMIKTAR3"
        Me.colSTKHARMIKTAR3.Name = "colSTKHARMIKTAR3"
        Me.colSTKHARMIKTAR3.Visible = True
        Me.colSTKHARMIKTAR3.VisibleIndex = 18
        '
        'colSTKHARMIKTAR4
        '
        Me.colSTKHARMIKTAR4.Caption = "Miktar 4"
        Me.colSTKHARMIKTAR4.FieldName = "STKHARMIKTAR4"
        Me.colSTKHARMIKTAR4.Name = "colSTKHARMIKTAR4"
        Me.colSTKHARMIKTAR4.Visible = True
        Me.colSTKHARMIKTAR4.VisibleIndex = 59
        '
        'colSTKHARMIKTAR5
        '
        Me.colSTKHARMIKTAR5.Caption = "Miktar 5"
        Me.colSTKHARMIKTAR5.FieldName = "STKHARMIKTAR5"
        Me.colSTKHARMIKTAR5.Name = "colSTKHARMIKTAR5"
        Me.colSTKHARMIKTAR5.Visible = True
        Me.colSTKHARMIKTAR5.VisibleIndex = 60
        '
        'colSTKHARDOVKOD
        '
        Me.colSTKHARDOVKOD.Caption = "Döviz Kodu"
        Me.colSTKHARDOVKOD.FieldName = "STKHARDOVKOD"
        Me.colSTKHARDOVKOD.Name = "colSTKHARDOVKOD"
        Me.colSTKHARDOVKOD.Tag = "FIYAT"
        Me.colSTKHARDOVKOD.Visible = True
        Me.colSTKHARDOVKOD.VisibleIndex = 39
        '
        'colSTKHARDOVTUR
        '
        Me.colSTKHARDOVTUR.Caption = "Döviz Türü"
        Me.colSTKHARDOVTUR.FieldName = "STKHARDOVTUR"
        Me.colSTKHARDOVTUR.Name = "colSTKHARDOVTUR"
        Me.colSTKHARDOVTUR.Tag = "FIYAT"
        Me.colSTKHARDOVTUR.Visible = True
        Me.colSTKHARDOVTUR.VisibleIndex = 41
        '
        'colSTKHARDOVTUTAR
        '
        Me.colSTKHARDOVTUTAR.Caption = "Döviz Tutar"
        Me.colSTKHARDOVTUTAR.FieldName = "STKHARDOVTUTAR"
        Me.colSTKHARDOVTUTAR.Name = "colSTKHARDOVTUTAR"
        Me.colSTKHARDOVTUTAR.Tag = "FIYAT"
        Me.colSTKHARDOVTUTAR.Visible = True
        Me.colSTKHARDOVTUTAR.VisibleIndex = 43
        '
        'colSTKHARISKYUZ2
        '
        Me.colSTKHARISKYUZ2.Caption = "İsk.2 (%)"
        Me.colSTKHARISKYUZ2.FieldName = "STKHARISKYUZ2"
        Me.colSTKHARISKYUZ2.Name = "colSTKHARISKYUZ2"
        Me.colSTKHARISKYUZ2.Tag = "FIYAT"
        Me.colSTKHARISKYUZ2.Visible = True
        Me.colSTKHARISKYUZ2.VisibleIndex = 26
        '
        'colSTKHARISKYUZ3
        '
        Me.colSTKHARISKYUZ3.Caption = "İsk.3 (%)"
        Me.colSTKHARISKYUZ3.FieldName = "STKHARISKYUZ3"
        Me.colSTKHARISKYUZ3.Name = "colSTKHARISKYUZ3"
        Me.colSTKHARISKYUZ3.Tag = "FIYAT"
        Me.colSTKHARISKYUZ3.Visible = True
        Me.colSTKHARISKYUZ3.VisibleIndex = 27
        '
        'colSTKHARISKYUZ4
        '
        Me.colSTKHARISKYUZ4.Caption = "İsk.4 (%)"
        Me.colSTKHARISKYUZ4.FieldName = "STKHARISKYUZ4"
        Me.colSTKHARISKYUZ4.Name = "colSTKHARISKYUZ4"
        Me.colSTKHARISKYUZ4.Tag = "FIYAT"
        Me.colSTKHARISKYUZ4.Visible = True
        Me.colSTKHARISKYUZ4.VisibleIndex = 28
        '
        'colSTKHARISKYUZ5
        '
        Me.colSTKHARISKYUZ5.Caption = "İsk.5 (%)"
        Me.colSTKHARISKYUZ5.FieldName = "STKHARISKYUZ5"
        Me.colSTKHARISKYUZ5.Name = "colSTKHARISKYUZ5"
        Me.colSTKHARISKYUZ5.Tag = "FIYAT"
        Me.colSTKHARISKYUZ5.Visible = True
        Me.colSTKHARISKYUZ5.VisibleIndex = 29
        '
        'colSTKHARVADETAR
        '
        Me.colSTKHARVADETAR.Caption = "Vade Tarihi"
        Me.colSTKHARVADETAR.DisplayFormat.FormatString = "d"
        Me.colSTKHARVADETAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSTKHARVADETAR.FieldName = "STKHARVADETAR"
        Me.colSTKHARVADETAR.Name = "colSTKHARVADETAR"
        Me.colSTKHARVADETAR.Visible = True
        Me.colSTKHARVADETAR.VisibleIndex = 58
        '
        'colSTKHARACIKLAMA1
        '
        Me.colSTKHARACIKLAMA1.Caption = "Açıklama 1"
        Me.colSTKHARACIKLAMA1.FieldName = "STKHARACIKLAMA1"
        Me.colSTKHARACIKLAMA1.Name = "colSTKHARACIKLAMA1"
        Me.colSTKHARACIKLAMA1.Visible = True
        Me.colSTKHARACIKLAMA1.VisibleIndex = 45
        Me.colSTKHARACIKLAMA1.Width = 157
        '
        'colSTKHARACIKLAMA2
        '
        Me.colSTKHARACIKLAMA2.Caption = "Açıklama 2"
        Me.colSTKHARACIKLAMA2.FieldName = "STKHARACIKLAMA2"
        Me.colSTKHARACIKLAMA2.Name = "colSTKHARACIKLAMA2"
        Me.colSTKHARACIKLAMA2.Visible = True
        Me.colSTKHARACIKLAMA2.VisibleIndex = 46
        Me.colSTKHARACIKLAMA2.Width = 198
        '
        'colSTKHARACIKLAMA3
        '
        Me.colSTKHARACIKLAMA3.Caption = "Açıklama 3 "
        Me.colSTKHARACIKLAMA3.FieldName = "STKHARACIKLAMA3"
        Me.colSTKHARACIKLAMA3.Name = "colSTKHARACIKLAMA3"
        Me.colSTKHARACIKLAMA3.Visible = True
        Me.colSTKHARACIKLAMA3.VisibleIndex = 47
        Me.colSTKHARACIKLAMA3.Width = 179
        '
        'colSTKHARFIYTIP
        '
        Me.colSTKHARFIYTIP.Caption = "Fiyat Tipi"
        Me.colSTKHARFIYTIP.FieldName = "STKHARFIYTIP"
        Me.colSTKHARFIYTIP.Name = "colSTKHARFIYTIP"
        Me.colSTKHARFIYTIP.Tag = "FIYAT"
        Me.colSTKHARFIYTIP.Visible = True
        Me.colSTKHARFIYTIP.VisibleIndex = 21
        Me.colSTKHARFIYTIP.Width = 153
        '
        'colSTKHARDOVFIYAT
        '
        Me.colSTKHARDOVFIYAT.Caption = "Döviz Fiyatı"
        Me.colSTKHARDOVFIYAT.FieldName = "STKHARDOVFIYAT"
        Me.colSTKHARDOVFIYAT.Name = "colSTKHARDOVFIYAT"
        Me.colSTKHARDOVFIYAT.Tag = "FIYAT"
        Me.colSTKHARDOVFIYAT.Visible = True
        Me.colSTKHARDOVFIYAT.VisibleIndex = 42
        '
        'colSTKHARBARKOD
        '
        Me.colSTKHARBARKOD.Caption = "Barkod"
        Me.colSTKHARBARKOD.FieldName = "STKHARBARKOD"
        Me.colSTKHARBARKOD.Name = "colSTKHARBARKOD"
        Me.colSTKHARBARKOD.Visible = True
        Me.colSTKHARBARKOD.VisibleIndex = 51
        Me.colSTKHARBARKOD.Width = 155
        '
        'colSTKHARDOVKUR
        '
        Me.colSTKHARDOVKUR.Caption = "Döviz Kuru"
        Me.colSTKHARDOVKUR.FieldName = "STKHARDOVKUR"
        Me.colSTKHARDOVKUR.Name = "colSTKHARDOVKUR"
        Me.colSTKHARDOVKUR.Tag = "FIYAT"
        Me.colSTKHARDOVKUR.Visible = True
        Me.colSTKHARDOVKUR.VisibleIndex = 40
        '
        'userStokHareket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "userStokHareket"
        Me.Size = New System.Drawing.Size(995, 475)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewUrunFisKalemListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secGCFLAG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKaynak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colSTKHARTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARREFNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARTIPI2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARGCFLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secGCFLAG As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colSTKHARKAYONC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISDEPOBIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colSTKFISOZELFISBIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARIADEBIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARKAYNAK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secKaynak As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colSTKHARSTKKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARSTKCINS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARSTKBRM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHAROZDESKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARFIYAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARKDVYUZ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYUZ1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYTUT1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARKDVMATRAH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARKDVTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARTOPLAMTUT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARSIRANO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARNETTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARNETFIYAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMALIYET As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHAROTVMATRAH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHAROTVTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISOZKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISOZKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISOZKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISACIKLAMA1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISACIKLAMA2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKFISACIKLAMA3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHAROZKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARPARTINO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARCARKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARCARUNVAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARREFNO2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARANADEPO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARKARDEPO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMIKTAR2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMIKTAR3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMIKTAR4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARMIKTAR5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARDOVKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARDOVTUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARDOVTUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYUZ2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYUZ3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYUZ4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYUZ5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARVADETAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARACIKLAMA1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARACIKLAMA2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARACIKLAMA3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARFIYTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARDOVFIYAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARBARKOD As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewUrunFisKalemListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSTKHARDOVKUR As DevExpress.XtraGrid.Columns.GridColumn
End Class
