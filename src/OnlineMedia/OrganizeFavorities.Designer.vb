<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrganizeFavorities
    Inherits Telerik.WinControls.RadForm

    'Form overrides dispose to clean up the component list.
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
        Dim GridViewTextBoxColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn4 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn5 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn6 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OrganizeFavorities))
        Me.RadGridViewTV = New Telerik.WinControls.UI.RadGridView
        Me.Office2007BlackTheme1 = New Telerik.WinControls.Themes.Office2007BlackTheme
        Me.RadTabStrip1 = New Telerik.WinControls.UI.RadTabStrip
        Me.TabItem1 = New Telerik.WinControls.UI.TabItem
        Me.TabItem2 = New Telerik.WinControls.UI.TabItem
        Me.RadGridViewRadio = New Telerik.WinControls.UI.RadGridView
        Me.TabItem3 = New Telerik.WinControls.UI.TabItem
        Me.RadGridViewNewspaper = New Telerik.WinControls.UI.RadGridView
        Me.RadButtonSave = New Telerik.WinControls.UI.RadButton
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel
        Me.RadButtonCancel = New Telerik.WinControls.UI.RadButton
        CType(Me.RadGridViewTV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGridViewTV.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadTabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadTabStrip1.SuspendLayout()
        Me.TabItem1.ContentPanel.SuspendLayout()
        Me.TabItem2.ContentPanel.SuspendLayout()
        CType(Me.RadGridViewRadio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGridViewRadio.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabItem3.ContentPanel.SuspendLayout()
        CType(Me.RadGridViewNewspaper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGridViewNewspaper.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButtonSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButtonCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadGridViewTV
        '
        Me.RadGridViewTV.BackColor = System.Drawing.Color.Transparent
        Me.RadGridViewTV.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadGridViewTV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadGridViewTV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadGridViewTV.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadGridViewTV.Location = New System.Drawing.Point(0, 0)
        '
        '
        '
        Me.RadGridViewTV.MasterGridViewTemplate.AddNewRowPosition = Telerik.WinControls.UI.PinnedRowPosition.Bottom
        Me.RadGridViewTV.MasterGridViewTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        GridViewTextBoxColumn1.FieldAlias = "column1"
        GridViewTextBoxColumn1.HeaderText = "Name"
        GridViewTextBoxColumn1.MaxWidth = 150
        GridViewTextBoxColumn1.UniqueName = "column1"
        GridViewTextBoxColumn1.Width = 110
        GridViewTextBoxColumn2.FieldAlias = "column2"
        GridViewTextBoxColumn2.HeaderText = "URL"
        GridViewTextBoxColumn2.UniqueName = "column2"
        GridViewTextBoxColumn2.Width = 468
        Me.RadGridViewTV.MasterGridViewTemplate.Columns.Add(GridViewTextBoxColumn1)
        Me.RadGridViewTV.MasterGridViewTemplate.Columns.Add(GridViewTextBoxColumn2)
        Me.RadGridViewTV.MasterGridViewTemplate.EnableGrouping = False
        Me.RadGridViewTV.MultiSelect = True
        Me.RadGridViewTV.Name = "RadGridViewTV"
        Me.RadGridViewTV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadGridViewTV.ShowGroupPanel = False
        Me.RadGridViewTV.Size = New System.Drawing.Size(603, 299)
        Me.RadGridViewTV.TabIndex = 0
        Me.RadGridViewTV.Text = "radGridViewPreview"
        Me.RadGridViewTV.ThemeName = "Desert"
        '
        'RadTabStrip1
        '
        Me.RadTabStrip1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.RadTabStrip1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.RadTabStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.RadTabStrip1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.TabItem1, Me.TabItem2, Me.TabItem3})
        Me.RadTabStrip1.Location = New System.Drawing.Point(12, 12)
        Me.RadTabStrip1.Name = "RadTabStrip1"
        Me.RadTabStrip1.ScrollOffsetStep = 5
        Me.RadTabStrip1.Size = New System.Drawing.Size(605, 322)
        Me.RadTabStrip1.TabIndex = 1
        Me.RadTabStrip1.TabScrollButtonsPosition = Telerik.WinControls.UI.TabScrollButtonsPosition.RightBottom
        Me.RadTabStrip1.Text = "RadTabStrip1"
        Me.RadTabStrip1.ThemeName = "Office2007Black"
        '
        'TabItem1
        '
        Me.TabItem1.Alignment = System.Drawing.ContentAlignment.BottomLeft
        Me.TabItem1.CanFocus = True
        Me.TabItem1.Class = "TabItem"
        '
        'TabItem1.ContentPanel
        '
        Me.TabItem1.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.TabItem1.ContentPanel.CausesValidation = True
        Me.TabItem1.ContentPanel.Controls.Add(Me.RadGridViewTV)
        Me.TabItem1.IsSelected = True
        Me.TabItem1.Margin = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.StretchHorizontally = False
        Me.TabItem1.Text = "TV"
        '
        'TabItem2
        '
        Me.TabItem2.Alignment = System.Drawing.ContentAlignment.BottomLeft
        Me.TabItem2.CanFocus = True
        Me.TabItem2.Class = "TabItem"
        '
        'TabItem2.ContentPanel
        '
        Me.TabItem2.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.TabItem2.ContentPanel.CausesValidation = True
        Me.TabItem2.ContentPanel.Controls.Add(Me.RadGridViewRadio)
        Me.TabItem2.Margin = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.StretchHorizontally = False
        Me.TabItem2.Text = "Radio"
        '
        'RadGridViewRadio
        '
        Me.RadGridViewRadio.BackColor = System.Drawing.Color.Transparent
        Me.RadGridViewRadio.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadGridViewRadio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadGridViewRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadGridViewRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadGridViewRadio.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadGridViewRadio.Location = New System.Drawing.Point(0, 0)
        '
        '
        '
        Me.RadGridViewRadio.MasterGridViewTemplate.AddNewRowPosition = Telerik.WinControls.UI.PinnedRowPosition.Bottom
        Me.RadGridViewRadio.MasterGridViewTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        GridViewTextBoxColumn3.FieldAlias = "column1"
        GridViewTextBoxColumn3.HeaderText = "Name"
        GridViewTextBoxColumn3.MaxWidth = 150
        GridViewTextBoxColumn3.UniqueName = "column1"
        GridViewTextBoxColumn3.Width = 114
        GridViewTextBoxColumn4.FieldAlias = "column2"
        GridViewTextBoxColumn4.HeaderText = "URL"
        GridViewTextBoxColumn4.UniqueName = "column2"
        GridViewTextBoxColumn4.Width = 464
        Me.RadGridViewRadio.MasterGridViewTemplate.Columns.Add(GridViewTextBoxColumn3)
        Me.RadGridViewRadio.MasterGridViewTemplate.Columns.Add(GridViewTextBoxColumn4)
        Me.RadGridViewRadio.MasterGridViewTemplate.EnableGrouping = False
        Me.RadGridViewRadio.MasterGridViewTemplate.EnableSorting = False
        Me.RadGridViewRadio.MultiSelect = True
        Me.RadGridViewRadio.Name = "RadGridViewRadio"
        Me.RadGridViewRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadGridViewRadio.ShowGroupPanel = False
        Me.RadGridViewRadio.Size = New System.Drawing.Size(603, 299)
        Me.RadGridViewRadio.TabIndex = 3
        Me.RadGridViewRadio.Text = "radGridViewPreview"
        Me.RadGridViewRadio.ThemeName = "Desert"
        '
        'TabItem3
        '
        Me.TabItem3.Alignment = System.Drawing.ContentAlignment.BottomLeft
        Me.TabItem3.CanFocus = True
        Me.TabItem3.Class = "TabItem"
        '
        'TabItem3.ContentPanel
        '
        Me.TabItem3.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.TabItem3.ContentPanel.CausesValidation = True
        Me.TabItem3.ContentPanel.Controls.Add(Me.RadGridViewNewspaper)
        Me.TabItem3.Margin = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.StretchHorizontally = False
        Me.TabItem3.Text = "Newspaper"
        '
        'RadGridViewNewspaper
        '
        Me.RadGridViewNewspaper.BackColor = System.Drawing.Color.Transparent
        Me.RadGridViewNewspaper.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadGridViewNewspaper.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadGridViewNewspaper.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadGridViewNewspaper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadGridViewNewspaper.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadGridViewNewspaper.Location = New System.Drawing.Point(0, 0)
        '
        '
        '
        Me.RadGridViewNewspaper.MasterGridViewTemplate.AddNewRowPosition = Telerik.WinControls.UI.PinnedRowPosition.Bottom
        Me.RadGridViewNewspaper.MasterGridViewTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        GridViewTextBoxColumn5.FieldAlias = "column1"
        GridViewTextBoxColumn5.HeaderText = "Name"
        GridViewTextBoxColumn5.MaxWidth = 150
        GridViewTextBoxColumn5.UniqueName = "column1"
        GridViewTextBoxColumn5.Width = 114
        GridViewTextBoxColumn6.FieldAlias = "column2"
        GridViewTextBoxColumn6.HeaderText = "URL"
        GridViewTextBoxColumn6.UniqueName = "column2"
        GridViewTextBoxColumn6.Width = 464
        Me.RadGridViewNewspaper.MasterGridViewTemplate.Columns.Add(GridViewTextBoxColumn5)
        Me.RadGridViewNewspaper.MasterGridViewTemplate.Columns.Add(GridViewTextBoxColumn6)
        Me.RadGridViewNewspaper.MasterGridViewTemplate.EnableGrouping = False
        Me.RadGridViewNewspaper.MasterGridViewTemplate.EnableSorting = False
        Me.RadGridViewNewspaper.MultiSelect = True
        Me.RadGridViewNewspaper.Name = "RadGridViewNewspaper"
        Me.RadGridViewNewspaper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadGridViewNewspaper.ShowGroupPanel = False
        Me.RadGridViewNewspaper.Size = New System.Drawing.Size(603, 299)
        Me.RadGridViewNewspaper.TabIndex = 4
        Me.RadGridViewNewspaper.Text = "radGridViewPreview"
        Me.RadGridViewNewspaper.ThemeName = "Desert"
        '
        'RadButtonSave
        '
        Me.RadButtonSave.Location = New System.Drawing.Point(552, 340)
        Me.RadButtonSave.Name = "RadButtonSave"
        Me.RadButtonSave.Size = New System.Drawing.Size(64, 23)
        Me.RadButtonSave.TabIndex = 2
        Me.RadButtonSave.Text = "Save"
        Me.RadButtonSave.ThemeName = "Office2007Black"
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(13, 342)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(474, 14)
        Me.RadLabel1.TabIndex = 3
        Me.RadLabel1.Text = "For radio streams add (mp) or (rp) prefix for coresponding autio streams (WMP or R" & _
            "ealPlayer)"
        '
        'RadButtonCancel
        '
        Me.RadButtonCancel.Location = New System.Drawing.Point(493, 339)
        Me.RadButtonCancel.Name = "RadButtonCancel"
        Me.RadButtonCancel.Size = New System.Drawing.Size(53, 23)
        Me.RadButtonCancel.TabIndex = 4
        Me.RadButtonCancel.Text = "Cancel"
        Me.RadButtonCancel.ThemeName = "Office2007Black"
        '
        'OrganizeFavorities
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 368)
        Me.Controls.Add(Me.RadButtonCancel)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.RadButtonSave)
        Me.Controls.Add(Me.RadTabStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "OrganizeFavorities"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "OraganizeFavorities"
        Me.ThemeName = "Office2007Black"
        CType(Me.RadGridViewTV.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGridViewTV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadTabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadTabStrip1.ResumeLayout(False)
        Me.TabItem1.ContentPanel.ResumeLayout(False)
        Me.TabItem1.ContentPanel.PerformLayout()
        Me.TabItem2.ContentPanel.ResumeLayout(False)
        Me.TabItem2.ContentPanel.PerformLayout()
        CType(Me.RadGridViewRadio.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGridViewRadio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabItem3.ContentPanel.ResumeLayout(False)
        Me.TabItem3.ContentPanel.PerformLayout()
        CType(Me.RadGridViewNewspaper.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGridViewNewspaper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButtonSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButtonCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadGridViewTV As Telerik.WinControls.UI.RadGridView
    Friend WithEvents Office2007BlackTheme1 As Telerik.WinControls.Themes.Office2007BlackTheme
    Friend WithEvents RadTabStrip1 As Telerik.WinControls.UI.RadTabStrip
    Friend WithEvents TabItem1 As Telerik.WinControls.UI.TabItem
    Friend WithEvents TabItem2 As Telerik.WinControls.UI.TabItem
    Friend WithEvents RadGridViewRadio As Telerik.WinControls.UI.RadGridView
    Friend WithEvents TabItem3 As Telerik.WinControls.UI.TabItem
    Friend WithEvents RadButtonSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadGridViewNewspaper As Telerik.WinControls.UI.RadGridView
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadButtonCancel As Telerik.WinControls.UI.RadButton
End Class
