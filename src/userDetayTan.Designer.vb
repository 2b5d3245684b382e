<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userDetayTan
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.GridControlDetay = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDetay = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtDetay = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.GridControlDetay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDetay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDetay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControlDetay
        '
        Me.GridControlDetay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlDetay.Location = New System.Drawing.Point(0, 0)
        Me.GridControlDetay.MainView = Me.GridViewDetay
        Me.GridControlDetay.Name = "GridControlDetay"
        Me.GridControlDetay.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtDetay})
        Me.GridControlDetay.Size = New System.Drawing.Size(726, 422)
        Me.GridControlDetay.TabIndex = 0
        Me.GridControlDetay.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDetay})
        '
        'GridViewDetay
        '
        Me.GridViewDetay.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridViewDetay.GridControl = Me.GridControlDetay
        Me.GridViewDetay.IndicatorWidth = 100
        Me.GridViewDetay.Name = "GridViewDetay"
        Me.GridViewDetay.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewDetay.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewDetay.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewDetay.OptionsCustomization.AllowColumnResizing = False
        Me.GridViewDetay.OptionsCustomization.AllowFilter = False
        Me.GridViewDetay.OptionsCustomization.AllowGroup = False
        Me.GridViewDetay.OptionsCustomization.AllowSort = False
        Me.GridViewDetay.OptionsFilter.AllowFilterEditor = False
        Me.GridViewDetay.OptionsFind.AllowFindPanel = False
        Me.GridViewDetay.OptionsMenu.EnableColumnMenu = False
        Me.GridViewDetay.OptionsMenu.EnableFooterMenu = False
        Me.GridViewDetay.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewDetay.OptionsMenu.ShowAddNewSummaryItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewDetay.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridViewDetay.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Detay Açıklama"
        Me.GridColumn1.ColumnEdit = Me.txtDetay
        Me.GridColumn1.FieldName = "ACIKDETAY"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'txtDetay
        '
        Me.txtDetay.AutoHeight = False
        Me.txtDetay.Name = "txtDetay"
        '
        'userDetayTan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControlDetay)
        Me.Name = "userDetayTan"
        Me.Size = New System.Drawing.Size(726, 422)
        CType(Me.GridControlDetay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDetay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDetay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents GridControlDetay As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewDetay As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDetay As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

End Class
