Namespace MzUltimateCleaner
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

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
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Safe Cleaning", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Advance Cleaning", System.Windows.Forms.HorizontalAlignment.Left)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.KryptonPanel6 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonBorderEdge2 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonBorderEdge1 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonButton10 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.ScanPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.PB = New System.Windows.Forms.ProgressBar
        Me.StartPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.KryptonCheckBox2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ScanOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010SilverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.Office2007BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2007BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2007SilverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.SparkleOrangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SparklePurpleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SparkleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.Office2003ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProfessionalSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.ListView3 = New System.Windows.Forms.ListView
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.ResultsPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        CType(Me.KryptonPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel6.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.ScanPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScanPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.StartPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StartPanel.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.ResultsPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResultsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel6
        '
        Me.KryptonPanel6.Controls.Add(Me.KryptonBorderEdge2)
        Me.KryptonPanel6.Controls.Add(Me.KryptonLinkLabel1)
        Me.KryptonPanel6.Controls.Add(Me.KryptonLabel5)
        Me.KryptonPanel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel6.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel6.Name = "KryptonPanel6"
        Me.KryptonPanel6.PanelBackStyle = CType(7, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanel6.Size = New System.Drawing.Size(634, 60)
        Me.KryptonPanel6.TabIndex = 39
        '
        'KryptonBorderEdge2
        '
        Me.KryptonBorderEdge2.AutoSize = False
        Me.KryptonBorderEdge2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonBorderEdge2.Location = New System.Drawing.Point(0, 59)
        Me.KryptonBorderEdge2.Name = "KryptonBorderEdge2"
        Me.KryptonBorderEdge2.Size = New System.Drawing.Size(634, 1)
        Me.KryptonBorderEdge2.Text = "KryptonBorderEdge2"
        '
        'KryptonLinkLabel1
        '
        Me.KryptonLinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonLinkLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(527, 14)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Size = New System.Drawing.Size(77, 34)
        Me.KryptonLinkLabel1.TabIndex = 100
        Me.KryptonLinkLabel1.Values.Image = My.Resources.Resources.Technical_Support
        Me.KryptonLinkLabel1.Values.Text = "About"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.KryptonLabel5.Location = New System.Drawing.Point(10, 5)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(361, 50)
        Me.KryptonLabel5.TabIndex = 1
        Me.KryptonLabel5.Values.ExtraText = "Gartalin Ultimate Tools"
        Me.KryptonLabel5.Values.Image = My.Resources.Resources.Clean_2
        Me.KryptonLabel5.Values.Text = "Gartalin Ultimate Cleaner"
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.KryptonBorderEdge1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton10)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton3)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton2)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 357)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.PanelBackStyle = CType(7, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanel2.Size = New System.Drawing.Size(634, 50)
        Me.KryptonPanel2.TabIndex = 38
        '
        'KryptonBorderEdge1
        '
        Me.KryptonBorderEdge1.AutoSize = False
        Me.KryptonBorderEdge1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonBorderEdge1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonBorderEdge1.Name = "KryptonBorderEdge1"
        Me.KryptonBorderEdge1.Size = New System.Drawing.Size(634, 1)
        Me.KryptonBorderEdge1.Text = "KryptonBorderEdge1"
        '
        'KryptonButton10
        '
        Me.KryptonButton10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton10.Location = New System.Drawing.Point(146, 9)
        Me.KryptonButton10.Name = "KryptonButton10"
        Me.KryptonButton10.Size = New System.Drawing.Size(127, 31)
        Me.KryptonButton10.TabIndex = 31
        Me.KryptonButton10.Values.Image = My.Resources.Resources.Browser_History
        Me.KryptonButton10.Values.Text = "Traces"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton1.Location = New System.Drawing.Point(481, 8)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(140, 34)
        Me.KryptonButton1.TabIndex = 1
        Me.KryptonButton1.Values.Image = My.Resources.Resources.Search_2
        Me.KryptonButton1.Values.Text = "Start Scan"
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton3.Location = New System.Drawing.Point(15, 8)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(121, 33)
        Me.KryptonButton3.TabIndex = 30
        Me.KryptonButton3.Values.Image = My.Resources.Resources.Settings_2
        Me.KryptonButton3.Values.Text = "Options"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.KryptonButton2.Location = New System.Drawing.Point(329, 9)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(142, 32)
        Me.KryptonButton2.TabIndex = 29
        Me.KryptonButton2.Values.Image = My.Resources.Resources._Error
        Me.KryptonButton2.Values.Text = "Close"
        '
        'ScanPanel
        '
        Me.ScanPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ScanPanel.Controls.Add(Me.KryptonHeader1)
        Me.ScanPanel.Controls.Add(Me.GroupBox1)
        Me.ScanPanel.Location = New System.Drawing.Point(-2, 59)
        Me.ScanPanel.Name = "ScanPanel"
        Me.ScanPanel.PanelBackStyle = CType(35, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.ScanPanel.Size = New System.Drawing.Size(639, 300)
        Me.ScanPanel.TabIndex = 37
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.Location = New System.Drawing.Point(31, 15)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.Size = New System.Drawing.Size(253, 25)
        Me.KryptonHeader1.TabIndex = 2
        Me.KryptonHeader1.Values.Description = "Please wait, scanning is in progress:"
        Me.KryptonHeader1.Values.Heading = ""
        Me.KryptonHeader1.Values.Image = My.Resources.Resources.Search_2
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.KryptonLabel9)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(604, 264)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel9.Location = New System.Drawing.Point(246, 136)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(100, 20)
        Me.KryptonLabel9.TabIndex = 7
        Me.KryptonLabel9.Values.Image = My.Resources.Resources.Browser_History
        Me.KryptonLabel9.Values.Text = "Files found: 0"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonLabel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonLabel2, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 28)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(577, 84)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel3.Location = New System.Drawing.Point(3, 8)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(238, 26)
        Me.KryptonLabel3.TabIndex = 3
        Me.KryptonLabel3.Values.Text = "Searching for temporary files in folder:"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel2.Location = New System.Drawing.Point(3, 50)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(158, 26)
        Me.KryptonLabel2.TabIndex = 2
        Me.KryptonLabel2.Values.Text = "Currently scanning drive:"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel6, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PB, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(12, 181)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(577, 69)
        Me.TableLayoutPanel2.TabIndex = 9
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.KryptonLabel6.Location = New System.Drawing.Point(234, 11)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(108, 20)
        Me.KryptonLabel6.TabIndex = 3
        Me.KryptonLabel6.Values.Image = My.Resources.Resources.GoLtrHS
        Me.KryptonLabel6.Values.Text = "Total progress:"
        '
        'PB
        '
        Me.PB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB.Location = New System.Drawing.Point(3, 37)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(571, 18)
        Me.PB.Step = 1
        Me.PB.TabIndex = 8
        '
        'StartPanel
        '
        Me.StartPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.StartPanel.Controls.Add(Me.KryptonLabel1)
        Me.StartPanel.Controls.Add(Me.ListView1)
        Me.StartPanel.Controls.Add(Me.KryptonCheckBox2)
        Me.StartPanel.Location = New System.Drawing.Point(-2, 59)
        Me.StartPanel.Name = "StartPanel"
        Me.StartPanel.PanelBackStyle = CType(35, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.StartPanel.Size = New System.Drawing.Size(639, 300)
        Me.StartPanel.TabIndex = 40
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(18, 15)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(246, 20)
        Me.KryptonLabel1.TabIndex = 33
        Me.KryptonLabel1.Values.Image = My.Resources.Resources.GoLtrHS
        Me.KryptonLabel1.Values.Text = "Please select the disks you want to scan:"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader7})
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(16, 48)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(606, 200)
        Me.ListView1.SmallImageList = Me.ImageList2
        Me.ListView1.TabIndex = 27
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Drive name"
        Me.ColumnHeader1.Width = 222
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Total size (MB)"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 127
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Free space (MB)"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 140
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Format"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 81
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "Hard Drive.png")
        '
        'KryptonCheckBox2
        '
        Me.KryptonCheckBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonCheckBox2.Checked = True
        Me.KryptonCheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KryptonCheckBox2.Location = New System.Drawing.Point(36, 259)
        Me.KryptonCheckBox2.Name = "KryptonCheckBox2"
        Me.KryptonCheckBox2.Size = New System.Drawing.Size(288, 26)
        Me.KryptonCheckBox2.TabIndex = 32
        Me.KryptonCheckBox2.Values.Image = My.Resources.Resources.Apply_Theme
        Me.KryptonCheckBox2.Values.Text = "Use Gartalin Intelligent Scanning Method (faster)"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "Windows Folder.png")
        Me.ImageList3.Images.SetKeyName(1, "My Pictures Folder.png")
        Me.ImageList3.Images.SetKeyName(2, "Internet Explorer.png")
        Me.ImageList3.Images.SetKeyName(3, "Help Documents 2.png")
        Me.ImageList3.Images.SetKeyName(4, "Application Skin.PNG")
        Me.ImageList3.Images.SetKeyName(5, "Copy.png")
        Me.ImageList3.Images.SetKeyName(6, "Index.png")
        Me.ImageList3.Images.SetKeyName(7, "Install.png")
        Me.ImageList3.Images.SetKeyName(8, "Note Book.png")
        Me.ImageList3.Images.SetKeyName(9, "Mozilla Firefox.png")
        Me.ImageList3.Images.SetKeyName(10, "chrome.png")
        Me.ImageList3.Images.SetKeyName(11, "Opera.png")
        Me.ImageList3.Images.SetKeyName(12, "File Type.png")
        Me.ImageList3.Images.SetKeyName(13, "Desktop.PNG")
        Me.ImageList3.Images.SetKeyName(14, "MSN Users.png")
        Me.ImageList3.Images.SetKeyName(15, "Flash Player.png")
        Me.ImageList3.Images.SetKeyName(16, "Signature.png")
        Me.ImageList3.Images.SetKeyName(17, "Map.png")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScanOptionsToolStripMenuItem, Me.ToolStripSeparator1, Me.LanguageToolStripMenuItem, Me.ThemeToolStripMenuItem, Me.ToolStripSeparator2, Me.CheckForUpdatesToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(171, 148)
        '
        'ScanOptionsToolStripMenuItem
        '
        Me.ScanOptionsToolStripMenuItem.Image = My.Resources.Resources.Settings_2
        Me.ScanOptionsToolStripMenuItem.Name = "ScanOptionsToolStripMenuItem"
        Me.ScanOptionsToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ScanOptionsToolStripMenuItem.Text = "Scan options"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(167, 6)
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.Image = My.Resources.Resources.Apply_Theme
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.LanguageToolStripMenuItem.Text = "Language"
        '
        'ThemeToolStripMenuItem
        '
        Me.ThemeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Office2010BlueToolStripMenuItem, Me.Office2010BlackToolStripMenuItem, Me.Office2010SilverToolStripMenuItem, Me.ToolStripSeparator9, Me.Office2007BlueToolStripMenuItem, Me.Office2007BlackToolStripMenuItem, Me.Office2007SilverToolStripMenuItem, Me.ToolStripSeparator7, Me.SparkleOrangeToolStripMenuItem, Me.SparklePurpleToolStripMenuItem, Me.SparkleToolStripMenuItem, Me.ToolStripSeparator8, Me.Office2003ToolStripMenuItem, Me.ProfessionalSystemToolStripMenuItem})
        Me.ThemeToolStripMenuItem.Image = My.Resources.Resources.Window_Style
        Me.ThemeToolStripMenuItem.Name = "ThemeToolStripMenuItem"
        Me.ThemeToolStripMenuItem.ShowShortcutKeys = False
        Me.ThemeToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ThemeToolStripMenuItem.Text = "Theme"
        '
        'Office2010BlueToolStripMenuItem
        '
        Me.Office2010BlueToolStripMenuItem.Name = "Office2010BlueToolStripMenuItem"
        Me.Office2010BlueToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2010BlueToolStripMenuItem.Text = "Office 2010 - Blue"
        '
        'Office2010BlackToolStripMenuItem
        '
        Me.Office2010BlackToolStripMenuItem.Name = "Office2010BlackToolStripMenuItem"
        Me.Office2010BlackToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2010BlackToolStripMenuItem.Text = "Office 2010 - Black"
        '
        'Office2010SilverToolStripMenuItem
        '
        Me.Office2010SilverToolStripMenuItem.Name = "Office2010SilverToolStripMenuItem"
        Me.Office2010SilverToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2010SilverToolStripMenuItem.Text = "Office 2010 - Silver"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(205, 6)
        '
        'Office2007BlueToolStripMenuItem
        '
        Me.Office2007BlueToolStripMenuItem.Name = "Office2007BlueToolStripMenuItem"
        Me.Office2007BlueToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2007BlueToolStripMenuItem.Text = "Office 2007 - Blue"
        '
        'Office2007BlackToolStripMenuItem
        '
        Me.Office2007BlackToolStripMenuItem.Name = "Office2007BlackToolStripMenuItem"
        Me.Office2007BlackToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2007BlackToolStripMenuItem.Text = "Office 2007 - Black"
        '
        'Office2007SilverToolStripMenuItem
        '
        Me.Office2007SilverToolStripMenuItem.Name = "Office2007SilverToolStripMenuItem"
        Me.Office2007SilverToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2007SilverToolStripMenuItem.Text = "Office 2007 - Silver"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(205, 6)
        '
        'SparkleOrangeToolStripMenuItem
        '
        Me.SparkleOrangeToolStripMenuItem.Name = "SparkleOrangeToolStripMenuItem"
        Me.SparkleOrangeToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SparkleOrangeToolStripMenuItem.Text = "Sparkle - Orange"
        '
        'SparklePurpleToolStripMenuItem
        '
        Me.SparklePurpleToolStripMenuItem.Name = "SparklePurpleToolStripMenuItem"
        Me.SparklePurpleToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SparklePurpleToolStripMenuItem.Text = "Sparkle - Purple"
        '
        'SparkleToolStripMenuItem
        '
        Me.SparkleToolStripMenuItem.Name = "SparkleToolStripMenuItem"
        Me.SparkleToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SparkleToolStripMenuItem.Text = "Sparkle - Blue"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(205, 6)
        '
        'Office2003ToolStripMenuItem
        '
        Me.Office2003ToolStripMenuItem.Name = "Office2003ToolStripMenuItem"
        Me.Office2003ToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2003ToolStripMenuItem.Text = "Professional - Office 2003"
        '
        'ProfessionalSystemToolStripMenuItem
        '
        Me.ProfessionalSystemToolStripMenuItem.Name = "ProfessionalSystemToolStripMenuItem"
        Me.ProfessionalSystemToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ProfessionalSystemToolStripMenuItem.Text = "Professional - System"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(167, 6)
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Image = My.Resources.Resources.Update1
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for updates"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.Technical_Support
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources._Error
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.ProgressBar1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel7)
        Me.KryptonPanel1.Location = New System.Drawing.Point(97, 114)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(359, 91)
        Me.KryptonPanel1.TabIndex = 26
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(27, 49)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(302, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 1
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(21, 16)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(154, 20)
        Me.KryptonLabel7.TabIndex = 0
        Me.KryptonLabel7.Values.Text = "Please wait, deleting files..."
        '
        'ListView3
        '
        Me.ListView3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListView3.CheckBoxes = True
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView3.FullRowSelect = True
        ListViewGroup1.Header = "Safe Cleaning"
        ListViewGroup1.Name = "Safe "
        ListViewGroup2.Header = "Advance Cleaning"
        ListViewGroup2.Name = "Advance "
        Me.ListView3.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
        Me.ListView3.Location = New System.Drawing.Point(16, 33)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(469, 256)
        Me.ListView3.SmallImageList = Me.ImageList3
        Me.ListView3.TabIndex = 25
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Name"
        Me.ColumnHeader8.Width = 209
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Found Items"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 95
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Size (MB)"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 132
        '
        'ListView2
        '
        Me.ListView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListView2.CheckBoxes = True
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListView2.FullRowSelect = True
        Me.ListView2.Location = New System.Drawing.Point(16, 33)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(469, 256)
        Me.ListView2.SmallImageList = Me.ImageList1
        Me.ListView2.TabIndex = 0
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "File name"
        Me.ColumnHeader4.Width = 160
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Size (KB)"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 102
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Path"
        Me.ColumnHeader6.Width = 234
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(18, 7)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(194, 20)
        Me.KryptonLabel4.TabIndex = 1
        Me.KryptonLabel4.UseMnemonic = False
        Me.KryptonLabel4.Values.Image = My.Resources.Resources.GoLtrHS
        Me.KryptonLabel4.Values.Text = "The following files were found:"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton4.Location = New System.Drawing.Point(495, 157)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(129, 30)
        Me.KryptonButton4.TabIndex = 2
        Me.KryptonButton4.Values.Image = My.Resources.Resources.Add_Item
        Me.KryptonButton4.Values.Text = "Select all"
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton5.Location = New System.Drawing.Point(495, 195)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(129, 30)
        Me.KryptonButton5.TabIndex = 3
        Me.KryptonButton5.Values.Image = My.Resources.Resources.Remove_Item
        Me.KryptonButton5.Values.Text = "Select none"
        '
        'KryptonButton6
        '
        Me.KryptonButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton6.Location = New System.Drawing.Point(495, 253)
        Me.KryptonButton6.Name = "KryptonButton6"
        Me.KryptonButton6.Size = New System.Drawing.Size(129, 32)
        Me.KryptonButton6.TabIndex = 4
        Me.KryptonButton6.Values.Image = My.Resources.Resources._Error
        Me.KryptonButton6.Values.Text = "Delete selected"
        '
        'ResultsPanel
        '
        Me.ResultsPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ResultsPanel.Controls.Add(Me.KryptonButton6)
        Me.ResultsPanel.Controls.Add(Me.KryptonButton5)
        Me.ResultsPanel.Controls.Add(Me.KryptonButton4)
        Me.ResultsPanel.Controls.Add(Me.KryptonLabel4)
        Me.ResultsPanel.Controls.Add(Me.KryptonPanel1)
        Me.ResultsPanel.Controls.Add(Me.ListView2)
        Me.ResultsPanel.Controls.Add(Me.ListView3)
        Me.ResultsPanel.Location = New System.Drawing.Point(-2, 59)
        Me.ResultsPanel.Name = "ResultsPanel"
        Me.ResultsPanel.PanelBackStyle = CType(35, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.ResultsPanel.Size = New System.Drawing.Size(640, 300)
        Me.ResultsPanel.TabIndex = 38
        '
        'Form1
        '
        Me.AcceptButton = Me.KryptonButton1
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.KryptonButton2
        Me.ClientSize = New System.Drawing.Size(634, 407)
        Me.Controls.Add(Me.KryptonPanel2)
        Me.Controls.Add(Me.KryptonPanel6)
        Me.Controls.Add(Me.ResultsPanel)
        Me.Controls.Add(Me.StartPanel)
        Me.Controls.Add(Me.ScanPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(650, 445)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gartalin Ultimate Cleaner"
        CType(Me.KryptonPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel6.ResumeLayout(False)
        Me.KryptonPanel6.PerformLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        CType(Me.ScanPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScanPanel.ResumeLayout(False)
        Me.ScanPanel.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.StartPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StartPanel.ResumeLayout(False)
        Me.StartPanel.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.ResultsPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResultsPanel.ResumeLayout(False)
        Me.ResultsPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel6 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLinkLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Private WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonButton10 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents ScanPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Private WithEvents StartPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents KryptonCheckBox2 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ScanOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KryptonManager1 As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents KryptonBorderEdge2 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents KryptonBorderEdge1 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Office2010BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Office2007BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SparkleOrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparklePurpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparkleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Office2003ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfessionalSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents ResultsPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
End Class
End Namespace
