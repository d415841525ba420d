Imports Telerik.WinControls.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MPVideo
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
    Friend WithEvents MP As AxWMPLib.AxWindowsMediaPlayer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MPVideo))
        Me.RadButtonURL = New Telerik.WinControls.UI.RadButton
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton
        Me.MP = New AxWMPLib.AxWindowsMediaPlayer
        CType(Me.RadButtonURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadButtonURL
        '
        Me.RadButtonURL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButtonURL.Location = New System.Drawing.Point(367, 317)
        Me.RadButtonURL.Name = "RadButtonURL"
        Me.RadButtonURL.Size = New System.Drawing.Size(32, 20)
        Me.RadButtonURL.TabIndex = 1
        Me.RadButtonURL.Text = "URL"
        Me.RadButtonURL.ThemeName = "Office2007Black"
        '
        'RadButton1
        '
        Me.RadButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton1.Location = New System.Drawing.Point(332, 317)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.Size = New System.Drawing.Size(29, 20)
        Me.RadButton1.TabIndex = 2
        Me.RadButton1.Text = "X 2"
        Me.RadButton1.ThemeName = "Office2007Black"
        Me.RadButton1.Visible = False
        '
        'MP
        '
        Me.MP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MP.Enabled = True
        Me.MP.Location = New System.Drawing.Point(0, 0)
        Me.MP.Name = "MP"
        Me.MP.OcxState = CType(resources.GetObject("MP.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MP.Size = New System.Drawing.Size(398, 337)
        Me.MP.TabIndex = 0
        '
        'MPVideo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 337)
        Me.Controls.Add(Me.RadButton1)
        Me.Controls.Add(Me.RadButtonURL)
        Me.Controls.Add(Me.MP)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", Global.OnlineMedia.My.MySettings.Default, "VideoLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = Global.OnlineMedia.My.MySettings.Default.VideoLocation
        Me.Name = "MPVideo"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Video"
        Me.ThemeName = "Desert"
        Me.TopMost = True
        CType(Me.RadButtonURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadButtonURL As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
End Class
