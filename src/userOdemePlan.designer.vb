<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userOdemePlan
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GridControlOdeme = New DevExpress.XtraGrid.GridControl()
        Me.GridViewOdemePlan = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lookOdeme = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Açıklama = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colODETUTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colODEDOVKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDovKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colODEVADETAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.comboOdeme = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.GridControlOdeme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOdemePlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lookOdeme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Açıklama, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDovKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboOdeme, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControlOdeme
        '
        Me.GridControlOdeme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlOdeme.Location = New System.Drawing.Point(0, 0)
        Me.GridControlOdeme.MainView = Me.GridViewOdemePlan
        Me.GridControlOdeme.Name = "GridControlOdeme"
        Me.GridControlOdeme.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Açıklama, Me.btnDovKod, Me.comboOdeme, Me.RepositoryItemDateEdit1, Me.lookOdeme})
        Me.GridControlOdeme.Size = New System.Drawing.Size(820, 337)
        Me.GridControlOdeme.TabIndex = 1
        Me.GridControlOdeme.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOdemePlan})
        '
        'GridViewOdemePlan
        '
        Me.GridViewOdemePlan.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn1, Me.colODETUTAR, Me.colODEDOVKOD, Me.colODEVADETAR})
        Me.GridViewOdemePlan.GridControl = Me.GridControlOdeme
        Me.GridViewOdemePlan.Name = "GridViewOdemePlan"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Ödeme Şekli"
        Me.GridColumn2.ColumnEdit = Me.lookOdeme
        Me.GridColumn2.FieldName = "ODETIP"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'lookOdeme
        '
        Me.lookOdeme.AutoHeight = False
        Me.lookOdeme.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lookOdeme.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATID", "PLANKATID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATADI", "Kategori Adı"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATBASLIK", "Kategori Başlık")})
        Me.lookOdeme.Name = "lookOdeme"
        Me.lookOdeme.NullText = ""
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Açıklama"
        Me.GridColumn1.ColumnEdit = Me.Açıklama
        Me.GridColumn1.FieldName = "ODEACIKLAMA"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 4
        '
        'Açıklama
        '
        Me.Açıklama.AutoHeight = False
        Me.Açıklama.MaxLength = 120
        Me.Açıklama.Name = "Açıklama"
        '
        'colODETUTAR
        '
        Me.colODETUTAR.Caption = "Tutar"
        Me.colODETUTAR.FieldName = "ODETUTAR"
        Me.colODETUTAR.Name = "colODETUTAR"
        Me.colODETUTAR.Visible = True
        Me.colODETUTAR.VisibleIndex = 3
        '
        'colODEDOVKOD
        '
        Me.colODEDOVKOD.Caption = "Döviz Kodu"
        Me.colODEDOVKOD.ColumnEdit = Me.btnDovKod
        Me.colODEDOVKOD.FieldName = "ODEDOVKOD"
        Me.colODEDOVKOD.Name = "colODEDOVKOD"
        Me.colODEDOVKOD.Visible = True
        Me.colODEDOVKOD.VisibleIndex = 2
        '
        'btnDovKod
        '
        Me.btnDovKod.AutoHeight = False
        Me.btnDovKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnDovKod.MaxLength = 40
        Me.btnDovKod.Name = "btnDovKod"
        '
        'colODEVADETAR
        '
        Me.colODEVADETAR.Caption = "Vade Tarihi"
        Me.colODEVADETAR.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colODEVADETAR.FieldName = "ODEVADETAR"
        Me.colODEVADETAR.Name = "colODEVADETAR"
        Me.colODEVADETAR.Visible = True
        Me.colODEVADETAR.VisibleIndex = 1
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'comboOdeme
        '
        Me.comboOdeme.AutoHeight = False
        Me.comboOdeme.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.comboOdeme.Name = "comboOdeme"
        '
        'userOdemePlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControlOdeme)
        Me.Name = "userOdemePlan"
        Me.Size = New System.Drawing.Size(820, 337)
        CType(Me.GridControlOdeme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOdemePlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lookOdeme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Açıklama, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDovKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboOdeme, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents GridControlOdeme As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewOdemePlan As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Açıklama As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents comboOdeme As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colODETUTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colODEDOVKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDovKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colODEVADETAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents lookOdeme As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
