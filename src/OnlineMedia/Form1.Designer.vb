<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DesertTheme1 = New Telerik.WinControls.Themes.DesertTheme
        Me.TabControlMain = New Telerik.WinControls.UI.RadTabStrip
        Me.TabItem2 = New Telerik.WinControls.UI.TabItem
        Me.RadTabStripTV = New Telerik.WinControls.UI.RadTabStrip
        Me.TabItem1 = New Telerik.WinControls.UI.TabItem
        Me.RadTabStripRadio = New Telerik.WinControls.UI.RadTabStrip
        Me.TabItem3 = New Telerik.WinControls.UI.TabItem
        Me.RadTabStripNewsPaper = New Telerik.WinControls.UI.RadTabStrip
        Me.RadToolStrip1 = New Telerik.WinControls.UI.RadToolStrip
        Me.RadToolStripElement1 = New Telerik.WinControls.UI.RadToolStripElement
        Me.ChoosePlayer = New Telerik.WinControls.UI.RadToolStripItem
        Me.Favorities1 = New Telerik.WinControls.UI.RadDropDownButtonElement
        Me.TVFavorities = New Telerik.WinControls.UI.RadButtonElement
        Me.RadioFavorities = New Telerik.WinControls.UI.RadButtonElement
        Me.PaperFavorieties = New Telerik.WinControls.UI.RadButtonElement
        Me.OpenStram = New Telerik.WinControls.UI.RadButtonElement
        Me.RadButtonMinimize = New Telerik.WinControls.UI.RadButtonElement
        Me.RadButtonUpdate = New Telerik.WinControls.UI.RadButtonElement
        Me.Office2007BlackTheme2 = New Telerik.WinControls.Themes.Office2007BlackTheme
        Me.Office2007SilverTheme1 = New Telerik.WinControls.Themes.Office2007SilverTheme
        Me.RadStatusStrip1 = New Telerik.WinControls.UI.RadStatusStrip
        Me.RadButtonElement1 = New Telerik.WinControls.UI.RadButtonElement
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewspapersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.PictureBoxAd = New System.Windows.Forms.PictureBox
        CType(Me.TabControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlMain.SuspendLayout()
        Me.TabItem2.ContentPanel.SuspendLayout()
        CType(Me.RadTabStripTV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabItem1.ContentPanel.SuspendLayout()
        CType(Me.RadTabStripRadio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabItem3.ContentPanel.SuspendLayout()
        CType(Me.RadTabStripNewsPaper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadToolStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadStatusStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBoxAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlMain
        '
        Me.TabControlMain.AllTabsEqualHeight = False
        Me.TabControlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlMain.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.TabControlMain.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.TabControlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.TabControlMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabControlMain.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TabControlMain.Items.AddRange(New Telerik.WinControls.RadItem() {Me.TabItem2, Me.TabItem1, Me.TabItem3})
        Me.TabControlMain.Location = New System.Drawing.Point(12, 78)
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.RootElement.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TabControlMain.ScrollOffsetStep = 5
        Me.TabControlMain.Size = New System.Drawing.Size(362, 398)
        Me.TabControlMain.TabIndex = 0
        Me.TabControlMain.TabScrollButtonsPosition = Telerik.WinControls.UI.TabScrollButtonsPosition.RightBottom
        Me.TabControlMain.TabsPosition = Telerik.WinControls.UI.TabPositions.Left
        Me.TabControlMain.ThemeName = "Office2007Black"
        '
        'TabItem2
        '
        Me.TabItem2.Alignment = System.Drawing.ContentAlignment.TopRight
        Me.TabItem2.AngleTransform = 270.0!
        Me.TabItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.TabItem2.CanFocus = True
        Me.TabItem2.Class = "TabItem"
        Me.TabItem2.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.TabItem2.ContentPanel.CausesValidation = True
        Me.TabItem2.ContentPanel.Controls.Add(Me.RadTabStripTV)
        Me.TabItem2.ContentPanel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TabItem2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.TabItem2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabItem2.IsSelected = True
        Me.TabItem2.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.TabItem2.StretchHorizontally = False
        Me.TabItem2.StretchVertically = False
        Me.TabItem2.Text = "TV"
        Me.TabItem2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'RadTabStripTV
        '
        Me.RadTabStripTV.AllTabsEqualHeight = False
        Me.RadTabStripTV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadTabStripTV.AutoScroll = True
        Me.RadTabStripTV.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.RadTabStripTV.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.RadTabStripTV.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.RadTabStripTV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadTabStripTV.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadTabStripTV.Location = New System.Drawing.Point(0, 0)
        Me.RadTabStripTV.Name = "RadTabStripTV"
        Me.RadTabStripTV.RootElement.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadTabStripTV.ScrollOffsetStep = 5
        Me.RadTabStripTV.ShowOverFlowButton = True
        Me.RadTabStripTV.Size = New System.Drawing.Size(326, 396)
        Me.RadTabStripTV.TabDropDownButtonPosition = Telerik.WinControls.UI.TabItemsDropDownButtonPosition.LeftTop
        Me.RadTabStripTV.TabIndex = 3
        Me.RadTabStripTV.TabScrollButtonsPosition = Telerik.WinControls.UI.TabScrollButtonsPosition.RightBottom
        Me.RadTabStripTV.ThemeName = "Office2007Black"
        '
        'TabItem1
        '
        Me.TabItem1.Alignment = System.Drawing.ContentAlignment.TopRight
        Me.TabItem1.AngleTransform = 270.0!
        Me.TabItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.TabItem1.CanFocus = True
        Me.TabItem1.Class = "TabItem"
        Me.TabItem1.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.TabItem1.ContentPanel.CausesValidation = True
        Me.TabItem1.ContentPanel.Controls.Add(Me.RadTabStripRadio)
        Me.TabItem1.ContentPanel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TabItem1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.TabItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabItem1.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.TabItem1.StretchHorizontally = False
        Me.TabItem1.StretchVertically = False
        Me.TabItem1.Text = "Radio"
        Me.TabItem1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'RadTabStripRadio
        '
        Me.RadTabStripRadio.AllTabsEqualHeight = False
        Me.RadTabStripRadio.AutoScroll = True
        Me.RadTabStripRadio.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.RadTabStripRadio.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.RadTabStripRadio.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.RadTabStripRadio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadTabStripRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadTabStripRadio.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadTabStripRadio.Location = New System.Drawing.Point(0, 0)
        Me.RadTabStripRadio.Name = "RadTabStripRadio"
        Me.RadTabStripRadio.RootElement.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadTabStripRadio.ScrollOffsetStep = 5
        Me.RadTabStripRadio.ShowOverFlowButton = True
        Me.RadTabStripRadio.Size = New System.Drawing.Size(328, 396)
        Me.RadTabStripRadio.TabDropDownButtonPosition = Telerik.WinControls.UI.TabItemsDropDownButtonPosition.LeftTop
        Me.RadTabStripRadio.TabIndex = 2
        Me.RadTabStripRadio.TabScrollButtonsPosition = Telerik.WinControls.UI.TabScrollButtonsPosition.RightBottom
        Me.RadTabStripRadio.ThemeName = "Office2007Black"
        '
        'TabItem3
        '
        Me.TabItem3.Alignment = System.Drawing.ContentAlignment.TopRight
        Me.TabItem3.AngleTransform = 270.0!
        Me.TabItem3.CanFocus = True
        Me.TabItem3.Class = "TabItem"
        Me.TabItem3.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.TabItem3.ContentPanel.CausesValidation = True
        Me.TabItem3.ContentPanel.Controls.Add(Me.RadTabStripNewsPaper)
        Me.TabItem3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.TabItem3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabItem3.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.StretchHorizontally = False
        Me.TabItem3.StretchVertically = False
        Me.TabItem3.Text = "Newspapers"
        Me.TabItem3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'RadTabStripNewsPaper
        '
        Me.RadTabStripNewsPaper.AllTabsEqualHeight = False
        Me.RadTabStripNewsPaper.AutoScroll = True
        Me.RadTabStripNewsPaper.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.RadTabStripNewsPaper.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.RadTabStripNewsPaper.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.RadTabStripNewsPaper.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadTabStripNewsPaper.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.RadTabStripNewsPaper.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadTabStripNewsPaper.Location = New System.Drawing.Point(0, 0)
        Me.RadTabStripNewsPaper.Name = "RadTabStripNewsPaper"
        Me.RadTabStripNewsPaper.RootElement.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadTabStripNewsPaper.ScrollOffsetStep = 5
        Me.RadTabStripNewsPaper.ShowOverFlowButton = True
        Me.RadTabStripNewsPaper.Size = New System.Drawing.Size(328, 396)
        Me.RadTabStripNewsPaper.TabDropDownButtonPosition = Telerik.WinControls.UI.TabItemsDropDownButtonPosition.LeftTop
        Me.RadTabStripNewsPaper.TabIndex = 4
        Me.RadTabStripNewsPaper.TabScrollButtonsPosition = Telerik.WinControls.UI.TabScrollButtonsPosition.RightBottom
        Me.RadTabStripNewsPaper.ThemeName = "Office2007Black"
        '
        'RadToolStrip1
        '
        Me.RadToolStrip1.AllowDragging = False
        Me.RadToolStrip1.AllowFloating = False
        Me.RadToolStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadToolStrip1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.RadToolStripElement1})
        Me.RadToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.RadToolStrip1.MinimumSize = New System.Drawing.Size(5, 5)
        Me.RadToolStrip1.Name = "RadToolStrip1"
        Me.RadToolStrip1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadToolStrip1.RootElement.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.RadToolStrip1.RootElement.MinSize = New System.Drawing.Size(5, 5)
        Me.RadToolStrip1.ShowOverFlowButton = True
        Me.RadToolStrip1.Size = New System.Drawing.Size(520, 63)
        Me.RadToolStrip1.TabIndex = 1
        Me.RadToolStrip1.Text = "RadToolStrip1"
        Me.RadToolStrip1.ThemeName = "Office2007Black"
        '
        'RadToolStripElement1
        '
        Me.RadToolStripElement1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.ChoosePlayer})
        Me.RadToolStripElement1.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.RadToolStripElement1.MinSize = New System.Drawing.Size(0, 21)
        Me.RadToolStripElement1.Name = "RadToolStripElement1"
        '
        'ChoosePlayer
        '
        Me.ChoosePlayer.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.GrowOnly
        Me.ChoosePlayer.AutoToolTip = True
        Me.ChoosePlayer.Class = "ToolStripItem"
        Me.ChoosePlayer.Items.AddRange(New Telerik.WinControls.RadItem() {Me.Favorities1, Me.TVFavorities, Me.RadioFavorities, Me.PaperFavorieties, Me.OpenStram, Me.RadButtonMinimize, Me.RadButtonUpdate})
        Me.ChoosePlayer.Key = "0"
        Me.ChoosePlayer.MinSize = New System.Drawing.Size(25, 21)
        Me.ChoosePlayer.Name = "ChoosePlayer"
        Me.ChoosePlayer.Text = "Choose video player"
        Me.ChoosePlayer.ToolTipText = "Choose default video player"
        '
        'Favorities1
        '
        Me.Favorities1.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.Favorities1.ArrowButtonMinSize = New System.Drawing.Size(12, 12)
        Me.Favorities1.DropDownDirection = Telerik.WinControls.UI.RadDirection.Up
        Me.Favorities1.ExpandArrowButton = False
        Me.Favorities1.HasTwoColumnDropDown = False
        Me.Favorities1.Image = My.Resources.Resources.star_40
        Me.Favorities1.ImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.Favorities1.Name = "Favorities1"
        Me.Favorities1.StringAlignment = System.Drawing.StringAlignment.Center
        Me.Favorities1.Text = "Favorities"
        Me.Favorities1.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.Favorities1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TVFavorities
        '
        Me.TVFavorities.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.TVFavorities.AutoToolTip = True
        Me.TVFavorities.CanFocus = True
        Me.TVFavorities.Enabled = False
        Me.TVFavorities.Image = My.Resources.Resources.TVFAV_40_copy
        Me.TVFavorities.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.TVFavorities.Name = "TVFavorities"
        Me.TVFavorities.Text = "Add Fav."
        Me.TVFavorities.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TVFavorities.ToolTipText = "Add selected TV channel to favorities"
        '
        'RadioFavorities
        '
        Me.RadioFavorities.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadioFavorities.AutoToolTip = True
        Me.RadioFavorities.CanFocus = True
        Me.RadioFavorities.Enabled = False
        Me.RadioFavorities.Image = My.Resources.Resources.radiofav_40_copy1
        Me.RadioFavorities.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioFavorities.Name = "RadioFavorities"
        Me.RadioFavorities.Text = "Add Fav."
        Me.RadioFavorities.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadioFavorities.ToolTipText = "Add selected Radio Station to favorities"
        '
        'PaperFavorieties
        '
        Me.PaperFavorieties.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.PaperFavorieties.AutoToolTip = True
        Me.PaperFavorieties.CanFocus = True
        Me.PaperFavorieties.Enabled = False
        Me.PaperFavorieties.Image = My.Resources.Resources.npfavorities_copy
        Me.PaperFavorieties.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.PaperFavorieties.Name = "PaperFavorieties"
        Me.PaperFavorieties.Text = "Add Fav."
        Me.PaperFavorieties.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PaperFavorieties.ToolTipText = "Add selected Newspaper " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to favorities"
        '
        'OpenStram
        '
        Me.OpenStram.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenStram.AutoToolTip = True
        Me.OpenStram.CanFocus = True
        Me.OpenStram.Image = My.Resources.Resources.data_stream_32_copy
        Me.OpenStram.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.OpenStram.Name = "OpenStram"
        Me.OpenStram.Text = "Open Stream"
        Me.OpenStram.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OpenStram.ToolTipText = "Open Straming Media"
        '
        'RadButtonMinimize
        '
        Me.RadButtonMinimize.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadButtonMinimize.CanFocus = True
        Me.RadButtonMinimize.Image = My.Resources.Resources.paperclip_40
        Me.RadButtonMinimize.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadButtonMinimize.Name = "RadButtonMinimize"
        Me.RadButtonMinimize.Text = "Hide in Tray"
        Me.RadButtonMinimize.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButtonMinimize.ToolTipText = "Minimize to System Try"
        '
        'RadButtonUpdate
        '
        Me.RadButtonUpdate.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadButtonUpdate.CanFocus = True
        Me.RadButtonUpdate.Image = My.Resources.Resources.update_40
        Me.RadButtonUpdate.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadButtonUpdate.Name = "RadButtonUpdate"
        Me.RadButtonUpdate.Text = "Update Lists"
        Me.RadButtonUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButtonUpdate.ToolTipText = "Update all Station and Channel lists"
        '
        'RadStatusStrip1
        '
        Me.RadStatusStrip1.AutoSize = True
        Me.RadStatusStrip1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.RadButtonElement1})
        Me.RadStatusStrip1.LayoutStyle = Telerik.WinControls.UI.RadStatusBarLayoutStyle.Stack
        Me.RadStatusStrip1.Location = New System.Drawing.Point(0, 488)
        Me.RadStatusStrip1.Name = "RadStatusStrip1"
        Me.RadStatusStrip1.Size = New System.Drawing.Size(520, 24)
        Me.RadStatusStrip1.SizingGrip = False
        Me.RadStatusStrip1.TabIndex = 2
        Me.RadStatusStrip1.Text = "RadStatusStrip1"
        Me.RadStatusStrip1.ThemeName = "Office2007Black"
        '
        'RadButtonElement1
        '
        Me.RadButtonElement1.CanFocus = True
        Me.RadButtonElement1.Margin = New System.Windows.Forms.Padding(1)
        Me.RadButtonElement1.Name = "RadButtonElement1"
        Me.RadStatusStrip1.SetSpring(Me.RadButtonElement1, False)
        Me.RadButtonElement1.Text = "Autors: Peter Sample"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewspapersToolStripMenuItem, Me.ShowToolStripMenuItem, Me.HideToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(134, 92)
        '
        'NewspapersToolStripMenuItem
        '
        Me.NewspapersToolStripMenuItem.Name = "NewspapersToolStripMenuItem"
        Me.NewspapersToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.NewspapersToolStripMenuItem.Text = "Newspapers"
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.ShowToolStripMenuItem.Text = "Show"
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        Me.HideToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.HideToolStripMenuItem.Text = "Hide"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipText = "OnlineMedia"
        Me.NotifyIcon1.BalloonTipTitle = "OnlineMedia"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "OnlineMedia"
        Me.NotifyIcon1.Visible = True
        '
        'PictureBoxAd
        '
        Me.PictureBoxAd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxAd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxAd.Location = New System.Drawing.Point(390, 78)
        Me.PictureBoxAd.Name = "PictureBoxAd"
        Me.PictureBoxAd.Size = New System.Drawing.Size(112, 398)
        Me.PictureBoxAd.TabIndex = 3
        Me.PictureBoxAd.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 512)
        Me.Controls.Add(Me.RadStatusStrip1)
        Me.Controls.Add(Me.PictureBoxAd)
        Me.Controls.Add(Me.RadToolStrip1)
        Me.Controls.Add(Me.TabControlMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "OnlineMedia"
        Me.ThemeName = "Office2007Black"
        CType(Me.TabControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlMain.ResumeLayout(False)
        Me.TabItem2.ContentPanel.ResumeLayout(False)
        CType(Me.RadTabStripTV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabItem1.ContentPanel.ResumeLayout(False)
        CType(Me.RadTabStripRadio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabItem3.ContentPanel.ResumeLayout(False)
        CType(Me.RadTabStripNewsPaper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadToolStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadStatusStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBoxAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Office2007BlackTheme1 As Telerik.WinControls.Themes.Office2007BlackTheme
    Friend WithEvents DesertTheme1 As Telerik.WinControls.Themes.DesertTheme
    Friend WithEvents TabControlMain As Telerik.WinControls.UI.RadTabStrip
    Friend WithEvents TabItem1 As Telerik.WinControls.UI.TabItem
    Friend WithEvents TabItem2 As Telerik.WinControls.UI.TabItem
    Friend WithEvents RadTabStripRadio As Telerik.WinControls.UI.RadTabStrip
    Friend WithEvents RadTabStripTV As Telerik.WinControls.UI.RadTabStrip
    Friend WithEvents RadToolStrip1 As Telerik.WinControls.UI.RadToolStrip
    Friend WithEvents RadToolStripElement1 As Telerik.WinControls.UI.RadToolStripElement
    Friend WithEvents ChoosePlayer As Telerik.WinControls.UI.RadToolStripItem
    Friend WithEvents Office2007BlackTheme2 As Telerik.WinControls.Themes.Office2007BlackTheme
    Friend WithEvents Office2007SilverTheme1 As Telerik.WinControls.Themes.Office2007SilverTheme
    Friend WithEvents RadStatusStrip1 As Telerik.WinControls.UI.RadStatusStrip
    Friend WithEvents RadButtonElement1 As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents OpenStram As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadButtonMinimize As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabItem3 As Telerik.WinControls.UI.TabItem
    Friend WithEvents RadTabStripNewsPaper As Telerik.WinControls.UI.RadTabStrip
    Friend WithEvents PictureBoxAd As System.Windows.Forms.PictureBox
    Friend WithEvents NewspapersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioFavorities As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents PaperFavorieties As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents TVFavorities As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents Favorities1 As Telerik.WinControls.UI.RadDropDownButtonElement
    Friend WithEvents RadButtonUpdate As Telerik.WinControls.UI.RadButtonElement

End Class
