<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class receiver
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(receiver))
        Me.cmbAdapter = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblIncomingIP = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.lblHostAddress = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblCountry = New System.Windows.Forms.Label
        Me.lblRegion = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblZipCode = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblLat = New System.Windows.Forms.Label
        Me.lblLong = New System.Windows.Forms.Label
        Me.cmdStart = New System.Windows.Forms.Button
        Me.grpClipBoard = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.chkPostalCode = New System.Windows.Forms.CheckBox
        Me.chkCity = New System.Windows.Forms.CheckBox
        Me.chkRegion = New System.Windows.Forms.CheckBox
        Me.chkCountry = New System.Windows.Forms.CheckBox
        Me.chkLong = New System.Windows.Forms.CheckBox
        Me.chkLat = New System.Windows.Forms.CheckBox
        Me.chkHostAddress = New System.Windows.Forms.CheckBox
        Me.chkIP = New System.Windows.Forms.CheckBox
        Me.tmrFapTrap = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ResolveOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResolveOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResolveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TurnResolveOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.nfi = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.nfiMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CaptureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResolveOffToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowInfoBubbleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DonateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DonateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpClipBoard.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.nfiMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbAdapter
        '
        Me.cmbAdapter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAdapter.FormattingEnabled = True
        Me.cmbAdapter.Location = New System.Drawing.Point(12, 41)
        Me.cmbAdapter.Name = "cmbAdapter"
        Me.cmbAdapter.Size = New System.Drawing.Size(310, 21)
        Me.cmbAdapter.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Choose Adapter"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "IP Address:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel1.CausesValidation = False
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblIncomingIP, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.label3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblHostAddress, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCountry, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRegion, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCity, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblZipCode, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLat, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLong, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 70)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(408, 206)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'lblIncomingIP
        '
        Me.lblIncomingIP.AutoSize = True
        Me.lblIncomingIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncomingIP.Location = New System.Drawing.Point(83, 7)
        Me.lblIncomingIP.Margin = New System.Windows.Forms.Padding(5)
        Me.lblIncomingIP.Name = "lblIncomingIP"
        Me.lblIncomingIP.Size = New System.Drawing.Size(45, 13)
        Me.lblIncomingIP.TabIndex = 3
        Me.lblIncomingIP.Text = "Label3"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(5, 27)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(68, 13)
        Me.label3.TabIndex = 4
        Me.label3.Text = "Resovled IP:"
        '
        'lblHostAddress
        '
        Me.lblHostAddress.AutoSize = True
        Me.lblHostAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHostAddress.Location = New System.Drawing.Point(83, 32)
        Me.lblHostAddress.Margin = New System.Windows.Forms.Padding(5)
        Me.lblHostAddress.Name = "lblHostAddress"
        Me.lblHostAddress.Size = New System.Drawing.Size(45, 13)
        Me.lblHostAddress.TabIndex = 5
        Me.lblHostAddress.Text = "Label4"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Country:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Region:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "City:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Postal Code:"
        '
        'lblCountry
        '
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountry.Location = New System.Drawing.Point(83, 57)
        Me.lblCountry.Margin = New System.Windows.Forms.Padding(5)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(45, 13)
        Me.lblCountry.TabIndex = 10
        Me.lblCountry.Text = "Label8"
        '
        'lblRegion
        '
        Me.lblRegion.AutoSize = True
        Me.lblRegion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegion.Location = New System.Drawing.Point(83, 82)
        Me.lblRegion.Margin = New System.Windows.Forms.Padding(5)
        Me.lblRegion.Name = "lblRegion"
        Me.lblRegion.Size = New System.Drawing.Size(45, 13)
        Me.lblRegion.TabIndex = 11
        Me.lblRegion.Text = "Label9"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(83, 107)
        Me.lblCity.Margin = New System.Windows.Forms.Padding(5)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(52, 13)
        Me.lblCity.TabIndex = 12
        Me.lblCity.Text = "Label10"
        '
        'lblZipCode
        '
        Me.lblZipCode.AutoSize = True
        Me.lblZipCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZipCode.Location = New System.Drawing.Point(83, 132)
        Me.lblZipCode.Margin = New System.Windows.Forms.Padding(5)
        Me.lblZipCode.Name = "lblZipCode"
        Me.lblZipCode.Size = New System.Drawing.Size(52, 13)
        Me.lblZipCode.TabIndex = 13
        Me.lblZipCode.Text = "Label11"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Latitude:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 177)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Longitude:"
        '
        'lblLat
        '
        Me.lblLat.AutoSize = True
        Me.lblLat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLat.Location = New System.Drawing.Point(83, 157)
        Me.lblLat.Margin = New System.Windows.Forms.Padding(5)
        Me.lblLat.Name = "lblLat"
        Me.lblLat.Size = New System.Drawing.Size(52, 13)
        Me.lblLat.TabIndex = 16
        Me.lblLat.Text = "Label14"
        '
        'lblLong
        '
        Me.lblLong.AutoSize = True
        Me.lblLong.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLong.Location = New System.Drawing.Point(83, 182)
        Me.lblLong.Margin = New System.Windows.Forms.Padding(5)
        Me.lblLong.Name = "lblLong"
        Me.lblLong.Size = New System.Drawing.Size(52, 13)
        Me.lblLong.TabIndex = 17
        Me.lblLong.Text = "Label15"
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(328, 39)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(92, 23)
        Me.cmdStart.TabIndex = 4
        Me.cmdStart.Text = "&Start Capture"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'grpClipBoard
        '
        Me.grpClipBoard.Controls.Add(Me.PictureBox1)
        Me.grpClipBoard.Controls.Add(Me.cmdCopy)
        Me.grpClipBoard.Controls.Add(Me.chkPostalCode)
        Me.grpClipBoard.Controls.Add(Me.chkCity)
        Me.grpClipBoard.Controls.Add(Me.chkRegion)
        Me.grpClipBoard.Controls.Add(Me.chkCountry)
        Me.grpClipBoard.Controls.Add(Me.chkLong)
        Me.grpClipBoard.Controls.Add(Me.chkLat)
        Me.grpClipBoard.Controls.Add(Me.chkHostAddress)
        Me.grpClipBoard.Controls.Add(Me.chkIP)
        Me.grpClipBoard.Location = New System.Drawing.Point(12, 293)
        Me.grpClipBoard.Name = "grpClipBoard"
        Me.grpClipBoard.Size = New System.Drawing.Size(408, 126)
        Me.grpClipBoard.TabIndex = 5
        Me.grpClipBoard.TabStop = False
        Me.grpClipBoard.Text = "Copy to Clipboard"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.dip1
        Me.PictureBox1.Location = New System.Drawing.Point(285, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(69, 68)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'cmdCopy
        '
        Me.cmdCopy.Location = New System.Drawing.Point(279, 84)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(75, 23)
        Me.cmdCopy.TabIndex = 8
        Me.cmdCopy.Text = "&Copy"
        Me.cmdCopy.UseVisualStyleBackColor = True
        '
        'chkPostalCode
        '
        Me.chkPostalCode.AutoSize = True
        Me.chkPostalCode.Checked = True
        Me.chkPostalCode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPostalCode.Location = New System.Drawing.Point(148, 88)
        Me.chkPostalCode.Name = "chkPostalCode"
        Me.chkPostalCode.Size = New System.Drawing.Size(83, 17)
        Me.chkPostalCode.TabIndex = 7
        Me.chkPostalCode.Text = "Postal Code"
        Me.chkPostalCode.UseVisualStyleBackColor = True
        '
        'chkCity
        '
        Me.chkCity.AutoSize = True
        Me.chkCity.Checked = True
        Me.chkCity.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCity.Location = New System.Drawing.Point(148, 65)
        Me.chkCity.Name = "chkCity"
        Me.chkCity.Size = New System.Drawing.Size(43, 17)
        Me.chkCity.TabIndex = 6
        Me.chkCity.Text = "City"
        Me.chkCity.UseVisualStyleBackColor = True
        '
        'chkRegion
        '
        Me.chkRegion.AutoSize = True
        Me.chkRegion.Checked = True
        Me.chkRegion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRegion.Location = New System.Drawing.Point(148, 42)
        Me.chkRegion.Name = "chkRegion"
        Me.chkRegion.Size = New System.Drawing.Size(60, 17)
        Me.chkRegion.TabIndex = 5
        Me.chkRegion.Text = "Region"
        Me.chkRegion.UseVisualStyleBackColor = True
        '
        'chkCountry
        '
        Me.chkCountry.AutoSize = True
        Me.chkCountry.Checked = True
        Me.chkCountry.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCountry.Location = New System.Drawing.Point(148, 19)
        Me.chkCountry.Name = "chkCountry"
        Me.chkCountry.Size = New System.Drawing.Size(62, 17)
        Me.chkCountry.TabIndex = 4
        Me.chkCountry.Text = "Country"
        Me.chkCountry.UseVisualStyleBackColor = True
        '
        'chkLong
        '
        Me.chkLong.AutoSize = True
        Me.chkLong.Checked = True
        Me.chkLong.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLong.Location = New System.Drawing.Point(18, 88)
        Me.chkLong.Name = "chkLong"
        Me.chkLong.Size = New System.Drawing.Size(73, 17)
        Me.chkLong.TabIndex = 3
        Me.chkLong.Text = "Longitude"
        Me.chkLong.UseVisualStyleBackColor = True
        '
        'chkLat
        '
        Me.chkLat.AutoSize = True
        Me.chkLat.Checked = True
        Me.chkLat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLat.Location = New System.Drawing.Point(18, 65)
        Me.chkLat.Name = "chkLat"
        Me.chkLat.Size = New System.Drawing.Size(64, 17)
        Me.chkLat.TabIndex = 2
        Me.chkLat.Text = "Latitude"
        Me.chkLat.UseVisualStyleBackColor = True
        '
        'chkHostAddress
        '
        Me.chkHostAddress.AutoSize = True
        Me.chkHostAddress.Checked = True
        Me.chkHostAddress.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHostAddress.Location = New System.Drawing.Point(18, 42)
        Me.chkHostAddress.Name = "chkHostAddress"
        Me.chkHostAddress.Size = New System.Drawing.Size(84, 17)
        Me.chkHostAddress.TabIndex = 1
        Me.chkHostAddress.Text = "Resolved IP"
        Me.chkHostAddress.UseVisualStyleBackColor = True
        '
        'chkIP
        '
        Me.chkIP.AutoSize = True
        Me.chkIP.Checked = True
        Me.chkIP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIP.Location = New System.Drawing.Point(18, 19)
        Me.chkIP.Name = "chkIP"
        Me.chkIP.Size = New System.Drawing.Size(77, 17)
        Me.chkIP.TabIndex = 0
        Me.chkIP.Text = "IP Address"
        Me.chkIP.UseVisualStyleBackColor = True
        '
        'tmrFapTrap
        '
        Me.tmrFapTrap.Interval = 1000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.OptionsToolStripMenuItem1, Me.DonateToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(432, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "&File"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem1.Text = "E&xit"
        '
        'OptionsToolStripMenuItem1
        '
        Me.OptionsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResolveOnToolStripMenuItem, Me.ResolveOffToolStripMenuItem})
        Me.OptionsToolStripMenuItem1.Name = "OptionsToolStripMenuItem1"
        Me.OptionsToolStripMenuItem1.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem1.Text = "&Options"
        '
        'ResolveOnToolStripMenuItem
        '
        Me.ResolveOnToolStripMenuItem.Name = "ResolveOnToolStripMenuItem"
        Me.ResolveOnToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ResolveOnToolStripMenuItem.Text = "Resolve On"
        '
        'ResolveOffToolStripMenuItem
        '
        Me.ResolveOffToolStripMenuItem.Name = "ResolveOffToolStripMenuItem"
        Me.ResolveOffToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ResolveOffToolStripMenuItem.Text = "Resolve Off"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResolveToolStripMenuItem, Me.TurnResolveOffToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'ResolveToolStripMenuItem
        '
        Me.ResolveToolStripMenuItem.Name = "ResolveToolStripMenuItem"
        Me.ResolveToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ResolveToolStripMenuItem.Text = "Turn Resolve On"
        '
        'TurnResolveOffToolStripMenuItem
        '
        Me.TurnResolveOffToolStripMenuItem.Name = "TurnResolveOffToolStripMenuItem"
        Me.TurnResolveOffToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TurnResolveOffToolStripMenuItem.Text = "Turn Resolve Off"
        '
        'nfi
        '
        Me.nfi.BalloonTipTitle = "New Connection Detected!"
        Me.nfi.ContextMenuStrip = Me.nfiMenu
        Me.nfi.Icon = CType(resources.GetObject("nfi.Icon"), System.Drawing.Icon)
        '
        'nfiMenu
        '
        Me.nfiMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CaptureToolStripMenuItem, Me.ResToolStripMenuItem, Me.ResolveOffToolStripMenuItem1, Me.ShowInfoBubbleToolStripMenuItem, Me.DonateToolStripMenuItem1, Me.ExitToolStripMenuItem2})
        Me.nfiMenu.Name = "nfiMenu"
        Me.nfiMenu.Size = New System.Drawing.Size(168, 158)
        '
        'CaptureToolStripMenuItem
        '
        Me.CaptureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartToolStripMenuItem, Me.StopToolStripMenuItem})
        Me.CaptureToolStripMenuItem.Name = "CaptureToolStripMenuItem"
        Me.CaptureToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.CaptureToolStripMenuItem.Text = "Capture"
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.StartToolStripMenuItem.Text = "Start"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'ResToolStripMenuItem
        '
        Me.ResToolStripMenuItem.Name = "ResToolStripMenuItem"
        Me.ResToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ResToolStripMenuItem.Text = "Resolve On"
        '
        'ResolveOffToolStripMenuItem1
        '
        Me.ResolveOffToolStripMenuItem1.Name = "ResolveOffToolStripMenuItem1"
        Me.ResolveOffToolStripMenuItem1.Size = New System.Drawing.Size(167, 22)
        Me.ResolveOffToolStripMenuItem1.Text = "Resolve Off"
        '
        'ShowInfoBubbleToolStripMenuItem
        '
        Me.ShowInfoBubbleToolStripMenuItem.Name = "ShowInfoBubbleToolStripMenuItem"
        Me.ShowInfoBubbleToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ShowInfoBubbleToolStripMenuItem.Text = "&Show Info Bubble"
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        Me.ExitToolStripMenuItem2.Size = New System.Drawing.Size(167, 22)
        Me.ExitToolStripMenuItem2.Text = "E&xit"
        '
        'DonateToolStripMenuItem
        '
        Me.DonateToolStripMenuItem.Name = "DonateToolStripMenuItem"
        Me.DonateToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.DonateToolStripMenuItem.Text = "&Donate"
        '
        'DonateToolStripMenuItem1
        '
        Me.DonateToolStripMenuItem1.Name = "DonateToolStripMenuItem1"
        Me.DonateToolStripMenuItem1.Size = New System.Drawing.Size(167, 22)
        Me.DonateToolStripMenuItem1.Text = "&Donate!"
        '
        'receiver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 432)
        Me.Controls.Add(Me.grpClipBoard)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbAdapter)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "receiver"
        Me.Text = "Fap Tracker"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.grpClipBoard.ResumeLayout(False)
        Me.grpClipBoard.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.nfiMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbAdapter As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblIncomingIP As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents lblHostAddress As System.Windows.Forms.Label
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents lblRegion As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblZipCode As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblLat As System.Windows.Forms.Label
    Friend WithEvents lblLong As System.Windows.Forms.Label
    Friend WithEvents grpClipBoard As System.Windows.Forms.GroupBox
    Friend WithEvents chkPostalCode As System.Windows.Forms.CheckBox
    Friend WithEvents chkCity As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegion As System.Windows.Forms.CheckBox
    Friend WithEvents chkCountry As System.Windows.Forms.CheckBox
    Friend WithEvents chkLong As System.Windows.Forms.CheckBox
    Friend WithEvents chkLat As System.Windows.Forms.CheckBox
    Friend WithEvents chkHostAddress As System.Windows.Forms.CheckBox
    Friend WithEvents chkIP As System.Windows.Forms.CheckBox
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents tmrFapTrap As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResolveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TurnResolveOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResolveOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResolveOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nfi As System.Windows.Forms.NotifyIcon
    Friend WithEvents nfiMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ResToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResolveOffToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowInfoBubbleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaptureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
