<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.colordialog = New System.Windows.Forms.ColorDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TOOLSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LEDLOGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CHANGECOLORToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FADEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BLINKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BRIGHTNESSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RANDOMCOLORToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ADDTOSTARTUPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DETECTCOLORFROMIMAGEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONFIGUREToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.INCOMINGEMAILToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COMPUTERTIMEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BATTERYLOWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.EnterPercentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NONETWORKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.MULTIPLECONFIGURATIONSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HELPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DOCUMENTATIONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MYFACEBOOKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ABOUTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.CDDVDWRITTENToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COLORPICKERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RGBVALUEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SerialPort1
        '
        Me.SerialPort1.PortName = "COM4"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button1.Location = New System.Drawing.Point(160, 44)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(154, 46)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Lamp On"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button2.Location = New System.Drawing.Point(320, 44)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(154, 46)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Lamp Off"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(41, 363)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 36)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Current Status"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button3.Location = New System.Drawing.Point(12, 41)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(142, 49)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "About"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.WhiteSmoke
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(665, 499)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(227, 32)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "My Facebook Page"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = Global.WindowsApplication1.My.Resources.Resources.Actions_fill_color_icon1
        Me.PictureBox1.Location = New System.Drawing.Point(818, 41)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(74, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(138, 430)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 24)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Lamp Is Off"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TOOLSToolStripMenuItem, Me.CONFIGUREToolStripMenuItem, Me.HELPToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(896, 28)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TOOLSToolStripMenuItem
        '
        Me.TOOLSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LEDLOGToolStripMenuItem, Me.CHANGECOLORToolStripMenuItem, Me.FADEToolStripMenuItem, Me.BLINKToolStripMenuItem, Me.BRIGHTNESSToolStripMenuItem, Me.RANDOMCOLORToolStripMenuItem, Me.ADDTOSTARTUPToolStripMenuItem, Me.DETECTCOLORFROMIMAGEToolStripMenuItem})
        Me.TOOLSToolStripMenuItem.Name = "TOOLSToolStripMenuItem"
        Me.TOOLSToolStripMenuItem.Size = New System.Drawing.Size(66, 24)
        Me.TOOLSToolStripMenuItem.Text = "TOOLS"
        '
        'LEDLOGToolStripMenuItem
        '
        Me.LEDLOGToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.EmailLogToolStripMenuItem})
        Me.LEDLOGToolStripMenuItem.Name = "LEDLOGToolStripMenuItem"
        Me.LEDLOGToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.LEDLOGToolStripMenuItem.Text = "LAMP LOG / LAMP HISTORY"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(144, 24)
        Me.OpenToolStripMenuItem.Text = "Open "
        '
        'EmailLogToolStripMenuItem
        '
        Me.EmailLogToolStripMenuItem.Name = "EmailLogToolStripMenuItem"
        Me.EmailLogToolStripMenuItem.Size = New System.Drawing.Size(144, 24)
        Me.EmailLogToolStripMenuItem.Text = "Email Log"
        '
        'CHANGECOLORToolStripMenuItem
        '
        Me.CHANGECOLORToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.COLORPICKERToolStripMenuItem, Me.RGBVALUEToolStripMenuItem})
        Me.CHANGECOLORToolStripMenuItem.Name = "CHANGECOLORToolStripMenuItem"
        Me.CHANGECOLORToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.CHANGECOLORToolStripMenuItem.Text = "CHANGE COLOR"
        '
        'FADEToolStripMenuItem
        '
        Me.FADEToolStripMenuItem.Name = "FADEToolStripMenuItem"
        Me.FADEToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.FADEToolStripMenuItem.Text = "FADE"
        '
        'BLINKToolStripMenuItem
        '
        Me.BLINKToolStripMenuItem.Name = "BLINKToolStripMenuItem"
        Me.BLINKToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.BLINKToolStripMenuItem.Text = "BLINK "
        '
        'BRIGHTNESSToolStripMenuItem
        '
        Me.BRIGHTNESSToolStripMenuItem.Name = "BRIGHTNESSToolStripMenuItem"
        Me.BRIGHTNESSToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.BRIGHTNESSToolStripMenuItem.Text = "BRIGHTNESS"
        '
        'RANDOMCOLORToolStripMenuItem
        '
        Me.RANDOMCOLORToolStripMenuItem.Name = "RANDOMCOLORToolStripMenuItem"
        Me.RANDOMCOLORToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.RANDOMCOLORToolStripMenuItem.Text = "RANDOM COLOR"
        '
        'ADDTOSTARTUPToolStripMenuItem
        '
        Me.ADDTOSTARTUPToolStripMenuItem.Name = "ADDTOSTARTUPToolStripMenuItem"
        Me.ADDTOSTARTUPToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.ADDTOSTARTUPToolStripMenuItem.Text = "ADD TO STARTUP"
        '
        'DETECTCOLORFROMIMAGEToolStripMenuItem
        '
        Me.DETECTCOLORFROMIMAGEToolStripMenuItem.Name = "DETECTCOLORFROMIMAGEToolStripMenuItem"
        Me.DETECTCOLORFROMIMAGEToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.DETECTCOLORFROMIMAGEToolStripMenuItem.Text = "DETECT COLOR FROM IMAGE"
        '
        'CONFIGUREToolStripMenuItem
        '
        Me.CONFIGUREToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.INCOMINGEMAILToolStripMenuItem, Me.COMPUTERTIMEToolStripMenuItem, Me.BATTERYLOWToolStripMenuItem, Me.NONETWORKToolStripMenuItem, Me.MULTIPLECONFIGURATIONSToolStripMenuItem, Me.CDDVDWRITTENToolStripMenuItem})
        Me.CONFIGUREToolStripMenuItem.Name = "CONFIGUREToolStripMenuItem"
        Me.CONFIGUREToolStripMenuItem.Size = New System.Drawing.Size(131, 24)
        Me.CONFIGUREToolStripMenuItem.Text = "CONFIGURE FOR"
        '
        'INCOMINGEMAILToolStripMenuItem
        '
        Me.INCOMINGEMAILToolStripMenuItem.Name = "INCOMINGEMAILToolStripMenuItem"
        Me.INCOMINGEMAILToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.INCOMINGEMAILToolStripMenuItem.Text = "INCOMING EMAIL"
        '
        'COMPUTERTIMEToolStripMenuItem
        '
        Me.COMPUTERTIMEToolStripMenuItem.Name = "COMPUTERTIMEToolStripMenuItem"
        Me.COMPUTERTIMEToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.COMPUTERTIMEToolStripMenuItem.Text = "COMPUTER TIME"
        '
        'BATTERYLOWToolStripMenuItem
        '
        Me.BATTERYLOWToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripTextBox1, Me.EnterPercentToolStripMenuItem})
        Me.BATTERYLOWToolStripMenuItem.Name = "BATTERYLOWToolStripMenuItem"
        Me.BATTERYLOWToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.BATTERYLOWToolStripMenuItem.Text = "BATTERY LOW"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(162, 6)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 27)
        '
        'EnterPercentToolStripMenuItem
        '
        Me.EnterPercentToolStripMenuItem.Name = "EnterPercentToolStripMenuItem"
        Me.EnterPercentToolStripMenuItem.Size = New System.Drawing.Size(165, 24)
        Me.EnterPercentToolStripMenuItem.Text = "Enter Percent"
        '
        'NONETWORKToolStripMenuItem
        '
        Me.NONETWORKToolStripMenuItem.Checked = True
        Me.NONETWORKToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NONETWORKToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox1})
        Me.NONETWORKToolStripMenuItem.Name = "NONETWORKToolStripMenuItem"
        Me.NONETWORKToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.NONETWORKToolStripMenuItem.Text = "NO NETWORK"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"Blue", "Green", "None", "Pink", "Purple", "Red", "White"})
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(121, 28)
        Me.ToolStripComboBox1.Sorted = True
        Me.ToolStripComboBox1.Text = "Red"
        '
        'MULTIPLECONFIGURATIONSToolStripMenuItem
        '
        Me.MULTIPLECONFIGURATIONSToolStripMenuItem.Name = "MULTIPLECONFIGURATIONSToolStripMenuItem"
        Me.MULTIPLECONFIGURATIONSToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.MULTIPLECONFIGURATIONSToolStripMenuItem.Text = "MULTIPLE CONFIGURATIONS "
        '
        'HELPToolStripMenuItem
        '
        Me.HELPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DOCUMENTATIONToolStripMenuItem, Me.MYFACEBOOKToolStripMenuItem, Me.ABOUTToolStripMenuItem})
        Me.HELPToolStripMenuItem.Name = "HELPToolStripMenuItem"
        Me.HELPToolStripMenuItem.Size = New System.Drawing.Size(55, 24)
        Me.HELPToolStripMenuItem.Text = "HELP"
        '
        'DOCUMENTATIONToolStripMenuItem
        '
        Me.DOCUMENTATIONToolStripMenuItem.Name = "DOCUMENTATIONToolStripMenuItem"
        Me.DOCUMENTATIONToolStripMenuItem.Size = New System.Drawing.Size(203, 24)
        Me.DOCUMENTATIONToolStripMenuItem.Text = "DOCUMENTATION"
        '
        'MYFACEBOOKToolStripMenuItem
        '
        Me.MYFACEBOOKToolStripMenuItem.Name = "MYFACEBOOKToolStripMenuItem"
        Me.MYFACEBOOKToolStripMenuItem.Size = New System.Drawing.Size(203, 24)
        Me.MYFACEBOOKToolStripMenuItem.Text = "MY FACEBOOK"
        '
        'ABOUTToolStripMenuItem
        '
        Me.ABOUTToolStripMenuItem.Name = "ABOUTToolStripMenuItem"
        Me.ABOUTToolStripMenuItem.Size = New System.Drawing.Size(203, 24)
        Me.ABOUTToolStripMenuItem.Text = "ABOUT"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox1.Location = New System.Drawing.Point(536, 428)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(188, 29)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "Speech Mode ON"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.PictureBox2.Image = Global.WindowsApplication1.My.Resources.Resources.animated_burning_campfire
        Me.PictureBox2.Location = New System.Drawing.Point(21, 423)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(95, 79)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Image = Global.WindowsApplication1.My.Resources.Resources.History_Folder_Willow_icon1
        Me.PictureBox3.Location = New System.Drawing.Point(738, 41)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(74, 64)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 14
        Me.PictureBox3.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox2.Location = New System.Drawing.Point(536, 463)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(265, 29)
        Me.CheckBox2.TabIndex = 15
        Me.CheckBox2.Text = "Computer Voice Reply ON"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(454, 143)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(414, 215)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 16
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(138, 468)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 24)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Color : NA"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'CDDVDWRITTENToolStripMenuItem
        '
        Me.CDDVDWRITTENToolStripMenuItem.Name = "CDDVDWRITTENToolStripMenuItem"
        Me.CDDVDWRITTENToolStripMenuItem.Size = New System.Drawing.Size(274, 24)
        Me.CDDVDWRITTENToolStripMenuItem.Text = "CD/ DVD WRITTEN"
        '
        'COLORPICKERToolStripMenuItem
        '
        Me.COLORPICKERToolStripMenuItem.Name = "COLORPICKERToolStripMenuItem"
        Me.COLORPICKERToolStripMenuItem.Size = New System.Drawing.Size(176, 24)
        Me.COLORPICKERToolStripMenuItem.Text = "COLOR PICKER"
        '
        'RGBVALUEToolStripMenuItem
        '
        Me.RGBVALUEToolStripMenuItem.Name = "RGBVALUEToolStripMenuItem"
        Me.RGBVALUEToolStripMenuItem.Size = New System.Drawing.Size(176, 24)
        Me.RGBVALUEToolStripMenuItem.Text = "RGB VALUE"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.warty_final_ubuntu
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(896, 540)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Quanto Dynamic Lamp"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents colordialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TOOLSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LEDLOGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CHANGECOLORToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FADEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BLINKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CONFIGUREToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents INCOMINGEMAILToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COMPUTERTIMEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BATTERYLOWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HELPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DOCUMENTATIONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MYFACEBOOKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ABOUTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents NONETWORKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MULTIPLECONFIGURATIONSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BRIGHTNESSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RANDOMCOLORToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ADDTOSTARTUPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents EnterPercentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DETECTCOLORFROMIMAGEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents CDDVDWRITTENToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COLORPICKERToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RGBVALUEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
