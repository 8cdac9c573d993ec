Imports RobotOM
Imports DRobotSectLblMngr.Autodesk.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSectionLabelManager
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Form_Initialize()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Static Form_Dispose_Called As Boolean
		If Disposing Then
			If Not Form_Dispose_Called Then
				Form_Terminate()
				Form_Dispose_Called = True
			End If
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents TextBoxIZ As TextBox
    Public WithEvents TextBoxIY As TextBox
	Public WithEvents TextBoxIX As TextBox
	Public WithEvents TextBoxAX As TextBox
	Public WithEvents TextBoxMASS As TextBox
	Public WithEvents TextBoxTW As TextBox
	Public WithEvents TextBoxTF As TextBox
	Public WithEvents TextBoxBF As TextBox
	Public WithEvents TextBoxH As TextBox
	Public WithEvents TextBoxRI As TextBox
	Public WithEvents TextBoxRA As TextBox
	Public WithEvents TextBoxWZ As TextBox
	Public WithEvents TextBoxWY As TextBox
	Public WithEvents TextBoxWX As TextBox
	Public WithEvents TextBoxVZ As TextBox
	Public WithEvents TextBoxVPZ As TextBox
    Public WithEvents TextBoxVY As TextBox
    Public WithEvents TextBoxVPY As TextBox
	Public WithEvents LabelUIZ As Label
    Public WithEvents LabelUIY As Label
    Public WithEvents LabelIY As Label
    Public WithEvents LabelUIX As Label
    Public WithEvents LabelIX As Label
    Public WithEvents LabelUAX As Label
    Public WithEvents LabelAX As Label
    Public WithEvents LabelUMASS As Label
    Public WithEvents LabelMASS As Label
    Public WithEvents LabelUTW As Label
    Public WithEvents LabelTW As Label
    Public WithEvents LabelUTF As Label
    Public WithEvents LabelTF As Label
    Public WithEvents LabelUBF As Label
    Public WithEvents LabelBF As Label
    Public WithEvents LabelUH As Label
    Public WithEvents LabelH As Label
    Public WithEvents LabelURI As Label
    Public WithEvents LabelRI As Label
    Public WithEvents LabelURA As Label
    Public WithEvents LabelRA As Label
    Public WithEvents LabelUWZ As Label
    Public WithEvents LabelWZ As Label
    Public WithEvents LabelUWY As Label
    Public WithEvents LabelWY As Label
    Public WithEvents LabelUWX As Label
    Public WithEvents LabelWX As Label
    Public WithEvents LabelUVZ As Label
    Public WithEvents LabelVZ As Label
    Public WithEvents LabelUVPZ As Label
    Public WithEvents LabelVPZ As Label
    Public WithEvents LabelUVY As Label
    Public WithEvents LabelVY As Label
    Public WithEvents LabelUVPY As Label
    Public WithEvents LabelVPY As Label
    Public WithEvents gboxSectionProperties As System.Windows.Forms.GroupBox
    Public WithEvents CommandButton6 As System.Windows.Forms.Button
    Public WithEvents CommandButton5 As System.Windows.Forms.Button
    Public WithEvents btnRemoveAll As System.Windows.Forms.Button
    Public WithEvents btnRemove As System.Windows.Forms.Button
    Public WithEvents btnAddAll As System.Windows.Forms.Button
    Public WithEvents btnAdd As System.Windows.Forms.Button
    Public WithEvents ListBox2 As System.Windows.Forms.ListBox
    Public WithEvents ListBox1 As System.Windows.Forms.ListBox
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Public WithEvents families As System.Windows.Forms.ComboBox
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents catalogues As System.Windows.Forms.ComboBox
    Public WithEvents lblType As System.Windows.Forms.Label
    Public WithEvents lblBase As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSectionLabelManager))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gboxSectionProperties = New System.Windows.Forms.GroupBox()
        Me.TextBoxIZ = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New DRobotSectLblMngr.MyPictureBox()
        Me.TextBoxIY = New System.Windows.Forms.TextBox()
        Me.TextBoxIX = New System.Windows.Forms.TextBox()
        Me.TextBoxAX = New System.Windows.Forms.TextBox()
        Me.TextBoxMASS = New System.Windows.Forms.TextBox()
        Me.TextBoxTW = New System.Windows.Forms.TextBox()
        Me.TextBoxTF = New System.Windows.Forms.TextBox()
        Me.TextBoxBF = New System.Windows.Forms.TextBox()
        Me.TextBoxH = New System.Windows.Forms.TextBox()
        Me.TextBoxRI = New System.Windows.Forms.TextBox()
        Me.TextBoxVZ = New System.Windows.Forms.TextBox()
        Me.LabelVZ = New System.Windows.Forms.Label()
        Me.TextBoxVPY = New System.Windows.Forms.TextBox()
        Me.LabelUVZ = New System.Windows.Forms.Label()
        Me.LabelIZ = New System.Windows.Forms.Label()
        Me.LabelVPY = New System.Windows.Forms.Label()
        Me.TextBoxVPZ = New System.Windows.Forms.TextBox()
        Me.LabelVPZ = New System.Windows.Forms.Label()
        Me.LabelUIZ = New System.Windows.Forms.Label()
        Me.LabelUVPZ = New System.Windows.Forms.Label()
        Me.TextBoxRA = New System.Windows.Forms.TextBox()
        Me.LabelUVPY = New System.Windows.Forms.Label()
        Me.TextBoxWZ = New System.Windows.Forms.TextBox()
        Me.TextBoxWY = New System.Windows.Forms.TextBox()
        Me.TextBoxWX = New System.Windows.Forms.TextBox()
        Me.TextBoxVY = New System.Windows.Forms.TextBox()
        Me.LabelUIY = New System.Windows.Forms.Label()
        Me.LabelIY = New System.Windows.Forms.Label()
        Me.LabelUIX = New System.Windows.Forms.Label()
        Me.LabelIX = New System.Windows.Forms.Label()
        Me.LabelUAX = New System.Windows.Forms.Label()
        Me.LabelAX = New System.Windows.Forms.Label()
        Me.LabelUMASS = New System.Windows.Forms.Label()
        Me.LabelMASS = New System.Windows.Forms.Label()
        Me.LabelUTW = New System.Windows.Forms.Label()
        Me.LabelTW = New System.Windows.Forms.Label()
        Me.LabelUTF = New System.Windows.Forms.Label()
        Me.LabelTF = New System.Windows.Forms.Label()
        Me.LabelUBF = New System.Windows.Forms.Label()
        Me.LabelBF = New System.Windows.Forms.Label()
        Me.LabelUH = New System.Windows.Forms.Label()
        Me.LabelH = New System.Windows.Forms.Label()
        Me.LabelURI = New System.Windows.Forms.Label()
        Me.LabelRI = New System.Windows.Forms.Label()
        Me.LabelURA = New System.Windows.Forms.Label()
        Me.LabelRA = New System.Windows.Forms.Label()
        Me.LabelUWZ = New System.Windows.Forms.Label()
        Me.LabelWZ = New System.Windows.Forms.Label()
        Me.LabelUWY = New System.Windows.Forms.Label()
        Me.LabelWY = New System.Windows.Forms.Label()
        Me.LabelUWX = New System.Windows.Forms.Label()
        Me.LabelWX = New System.Windows.Forms.Label()
        Me.LabelUVY = New System.Windows.Forms.Label()
        Me.LabelVY = New System.Windows.Forms.Label()
        Me.CommandButton6 = New System.Windows.Forms.Button()
        Me.CommandButton5 = New System.Windows.Forms.Button()
        Me.btnRemoveAll = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnAddAll = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.families = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.catalogues = New System.Windows.Forms.ComboBox()
        Me.lblType = New System.Windows.Forms.Label()
        Me.lblBase = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.gboxSectionProperties.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gboxSectionProperties
        '
        Me.gboxSectionProperties.BackColor = System.Drawing.SystemColors.Control
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxIZ)
        Me.gboxSectionProperties.Controls.Add(Me.PictureBox1)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxIY)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxIX)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxAX)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxMASS)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxTW)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxTF)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxBF)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxH)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxRI)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxVZ)
        Me.gboxSectionProperties.Controls.Add(Me.LabelVZ)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxVPY)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUVZ)
        Me.gboxSectionProperties.Controls.Add(Me.LabelIZ)
        Me.gboxSectionProperties.Controls.Add(Me.LabelVPY)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxVPZ)
        Me.gboxSectionProperties.Controls.Add(Me.LabelVPZ)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUIZ)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUVPZ)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxRA)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUVPY)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxWZ)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxWY)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxWX)
        Me.gboxSectionProperties.Controls.Add(Me.TextBoxVY)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUIY)
        Me.gboxSectionProperties.Controls.Add(Me.LabelIY)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUIX)
        Me.gboxSectionProperties.Controls.Add(Me.LabelIX)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUAX)
        Me.gboxSectionProperties.Controls.Add(Me.LabelAX)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUMASS)
        Me.gboxSectionProperties.Controls.Add(Me.LabelMASS)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUTW)
        Me.gboxSectionProperties.Controls.Add(Me.LabelTW)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUTF)
        Me.gboxSectionProperties.Controls.Add(Me.LabelTF)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUBF)
        Me.gboxSectionProperties.Controls.Add(Me.LabelBF)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUH)
        Me.gboxSectionProperties.Controls.Add(Me.LabelH)
        Me.gboxSectionProperties.Controls.Add(Me.LabelURI)
        Me.gboxSectionProperties.Controls.Add(Me.LabelRI)
        Me.gboxSectionProperties.Controls.Add(Me.LabelURA)
        Me.gboxSectionProperties.Controls.Add(Me.LabelRA)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUWZ)
        Me.gboxSectionProperties.Controls.Add(Me.LabelWZ)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUWY)
        Me.gboxSectionProperties.Controls.Add(Me.LabelWY)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUWX)
        Me.gboxSectionProperties.Controls.Add(Me.LabelWX)
        Me.gboxSectionProperties.Controls.Add(Me.LabelUVY)
        Me.gboxSectionProperties.Controls.Add(Me.LabelVY)
        Me.gboxSectionProperties.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.gboxSectionProperties, "gboxSectionProperties")
        Me.gboxSectionProperties.Name = "gboxSectionProperties"
        Me.HelpProvider1.SetShowHelp(Me.gboxSectionProperties, CType(resources.GetObject("gboxSectionProperties.ShowHelp"), Boolean))
        Me.gboxSectionProperties.TabStop = False
        '
        'TextBoxIZ
        '
        Me.TextBoxIZ.AcceptsReturn = True
        Me.TextBoxIZ.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxIZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxIZ.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxIZ, "TextBoxIZ")
        Me.TextBoxIZ.Name = "TextBoxIZ"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxIZ, CType(resources.GetObject("TextBoxIZ.ShowHelp"), Boolean))
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Name = "PictureBox1"
        Me.HelpProvider1.SetShowHelp(Me.PictureBox1, CType(resources.GetObject("PictureBox1.ShowHelp"), Boolean))
        Me.PictureBox1.TabStop = False
        '
        'TextBoxIY
        '
        Me.TextBoxIY.AcceptsReturn = True
        Me.TextBoxIY.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxIY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxIY.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxIY, "TextBoxIY")
        Me.TextBoxIY.Name = "TextBoxIY"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxIY, CType(resources.GetObject("TextBoxIY.ShowHelp"), Boolean))
        '
        'TextBoxIX
        '
        Me.TextBoxIX.AcceptsReturn = True
        Me.TextBoxIX.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxIX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxIX.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxIX, "TextBoxIX")
        Me.TextBoxIX.Name = "TextBoxIX"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxIX, CType(resources.GetObject("TextBoxIX.ShowHelp"), Boolean))
        '
        'TextBoxAX
        '
        Me.TextBoxAX.AcceptsReturn = True
        Me.TextBoxAX.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxAX.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxAX, "TextBoxAX")
        Me.TextBoxAX.Name = "TextBoxAX"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxAX, CType(resources.GetObject("TextBoxAX.ShowHelp"), Boolean))
        '
        'TextBoxMASS
        '
        Me.TextBoxMASS.AcceptsReturn = True
        Me.TextBoxMASS.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxMASS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxMASS.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxMASS, "TextBoxMASS")
        Me.TextBoxMASS.Name = "TextBoxMASS"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxMASS, CType(resources.GetObject("TextBoxMASS.ShowHelp"), Boolean))
        '
        'TextBoxTW
        '
        Me.TextBoxTW.AcceptsReturn = True
        Me.TextBoxTW.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxTW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxTW.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxTW, "TextBoxTW")
        Me.TextBoxTW.Name = "TextBoxTW"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxTW, CType(resources.GetObject("TextBoxTW.ShowHelp"), Boolean))
        '
        'TextBoxTF
        '
        Me.TextBoxTF.AcceptsReturn = True
        Me.TextBoxTF.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxTF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxTF.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxTF, "TextBoxTF")
        Me.TextBoxTF.Name = "TextBoxTF"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxTF, CType(resources.GetObject("TextBoxTF.ShowHelp"), Boolean))
        '
        'TextBoxBF
        '
        Me.TextBoxBF.AcceptsReturn = True
        Me.TextBoxBF.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxBF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxBF.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxBF, "TextBoxBF")
        Me.TextBoxBF.Name = "TextBoxBF"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxBF, CType(resources.GetObject("TextBoxBF.ShowHelp"), Boolean))
        '
        'TextBoxH
        '
        Me.TextBoxH.AcceptsReturn = True
        Me.TextBoxH.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxH.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxH, "TextBoxH")
        Me.TextBoxH.Name = "TextBoxH"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxH, CType(resources.GetObject("TextBoxH.ShowHelp"), Boolean))
        '
        'TextBoxRI
        '
        Me.TextBoxRI.AcceptsReturn = True
        Me.TextBoxRI.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRI.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxRI.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxRI, "TextBoxRI")
        Me.TextBoxRI.Name = "TextBoxRI"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxRI, CType(resources.GetObject("TextBoxRI.ShowHelp"), Boolean))
        '
        'TextBoxVZ
        '
        Me.TextBoxVZ.AcceptsReturn = True
        Me.TextBoxVZ.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxVZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxVZ.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxVZ, "TextBoxVZ")
        Me.TextBoxVZ.Name = "TextBoxVZ"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxVZ, CType(resources.GetObject("TextBoxVZ.ShowHelp"), Boolean))
        '
        'LabelVZ
        '
        Me.LabelVZ.BackColor = System.Drawing.SystemColors.Control
        Me.LabelVZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelVZ.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelVZ, "LabelVZ")
        Me.LabelVZ.Name = "LabelVZ"
        Me.HelpProvider1.SetShowHelp(Me.LabelVZ, CType(resources.GetObject("LabelVZ.ShowHelp"), Boolean))
        '
        'TextBoxVPY
        '
        Me.TextBoxVPY.AcceptsReturn = True
        Me.TextBoxVPY.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxVPY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxVPY.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxVPY, "TextBoxVPY")
        Me.TextBoxVPY.Name = "TextBoxVPY"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxVPY, CType(resources.GetObject("TextBoxVPY.ShowHelp"), Boolean))
        '
        'LabelUVZ
        '
        Me.LabelUVZ.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUVZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUVZ.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUVZ, "LabelUVZ")
        Me.LabelUVZ.Name = "LabelUVZ"
        Me.HelpProvider1.SetShowHelp(Me.LabelUVZ, CType(resources.GetObject("LabelUVZ.ShowHelp"), Boolean))
        '
        'LabelIZ
        '
        Me.LabelIZ.BackColor = System.Drawing.SystemColors.Control
        Me.LabelIZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelIZ.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelIZ, "LabelIZ")
        Me.LabelIZ.Name = "LabelIZ"
        Me.HelpProvider1.SetShowHelp(Me.LabelIZ, CType(resources.GetObject("LabelIZ.ShowHelp"), Boolean))
        '
        'LabelVPY
        '
        Me.LabelVPY.BackColor = System.Drawing.SystemColors.Control
        Me.LabelVPY.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelVPY.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelVPY, "LabelVPY")
        Me.LabelVPY.Name = "LabelVPY"
        Me.HelpProvider1.SetShowHelp(Me.LabelVPY, CType(resources.GetObject("LabelVPY.ShowHelp"), Boolean))
        '
        'TextBoxVPZ
        '
        Me.TextBoxVPZ.AcceptsReturn = True
        Me.TextBoxVPZ.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxVPZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxVPZ.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxVPZ, "TextBoxVPZ")
        Me.TextBoxVPZ.Name = "TextBoxVPZ"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxVPZ, CType(resources.GetObject("TextBoxVPZ.ShowHelp"), Boolean))
        '
        'LabelVPZ
        '
        Me.LabelVPZ.BackColor = System.Drawing.SystemColors.Control
        Me.LabelVPZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelVPZ.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelVPZ, "LabelVPZ")
        Me.LabelVPZ.Name = "LabelVPZ"
        Me.HelpProvider1.SetShowHelp(Me.LabelVPZ, CType(resources.GetObject("LabelVPZ.ShowHelp"), Boolean))
        '
        'LabelUIZ
        '
        Me.LabelUIZ.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUIZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUIZ.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUIZ, "LabelUIZ")
        Me.LabelUIZ.Name = "LabelUIZ"
        Me.HelpProvider1.SetShowHelp(Me.LabelUIZ, CType(resources.GetObject("LabelUIZ.ShowHelp"), Boolean))
        '
        'LabelUVPZ
        '
        Me.LabelUVPZ.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUVPZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUVPZ.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUVPZ, "LabelUVPZ")
        Me.LabelUVPZ.Name = "LabelUVPZ"
        Me.HelpProvider1.SetShowHelp(Me.LabelUVPZ, CType(resources.GetObject("LabelUVPZ.ShowHelp"), Boolean))
        '
        'TextBoxRA
        '
        Me.TextBoxRA.AcceptsReturn = True
        Me.TextBoxRA.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxRA.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxRA, "TextBoxRA")
        Me.TextBoxRA.Name = "TextBoxRA"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxRA, CType(resources.GetObject("TextBoxRA.ShowHelp"), Boolean))
        '
        'LabelUVPY
        '
        Me.LabelUVPY.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUVPY.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUVPY.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUVPY, "LabelUVPY")
        Me.LabelUVPY.Name = "LabelUVPY"
        Me.HelpProvider1.SetShowHelp(Me.LabelUVPY, CType(resources.GetObject("LabelUVPY.ShowHelp"), Boolean))
        '
        'TextBoxWZ
        '
        Me.TextBoxWZ.AcceptsReturn = True
        Me.TextBoxWZ.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxWZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxWZ.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxWZ, "TextBoxWZ")
        Me.TextBoxWZ.Name = "TextBoxWZ"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxWZ, CType(resources.GetObject("TextBoxWZ.ShowHelp"), Boolean))
        '
        'TextBoxWY
        '
        Me.TextBoxWY.AcceptsReturn = True
        Me.TextBoxWY.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxWY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxWY.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxWY, "TextBoxWY")
        Me.TextBoxWY.Name = "TextBoxWY"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxWY, CType(resources.GetObject("TextBoxWY.ShowHelp"), Boolean))
        '
        'TextBoxWX
        '
        Me.TextBoxWX.AcceptsReturn = True
        Me.TextBoxWX.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxWX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxWX.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxWX, "TextBoxWX")
        Me.TextBoxWX.Name = "TextBoxWX"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxWX, CType(resources.GetObject("TextBoxWX.ShowHelp"), Boolean))
        '
        'TextBoxVY
        '
        Me.TextBoxVY.AcceptsReturn = True
        Me.TextBoxVY.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxVY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxVY.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBoxVY, "TextBoxVY")
        Me.TextBoxVY.Name = "TextBoxVY"
        Me.HelpProvider1.SetShowHelp(Me.TextBoxVY, CType(resources.GetObject("TextBoxVY.ShowHelp"), Boolean))
        '
        'LabelUIY
        '
        Me.LabelUIY.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUIY.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUIY.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUIY, "LabelUIY")
        Me.LabelUIY.Name = "LabelUIY"
        Me.HelpProvider1.SetShowHelp(Me.LabelUIY, CType(resources.GetObject("LabelUIY.ShowHelp"), Boolean))
        '
        'LabelIY
        '
        Me.LabelIY.BackColor = System.Drawing.SystemColors.Control
        Me.LabelIY.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelIY.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelIY, "LabelIY")
        Me.LabelIY.Name = "LabelIY"
        Me.HelpProvider1.SetShowHelp(Me.LabelIY, CType(resources.GetObject("LabelIY.ShowHelp"), Boolean))
        '
        'LabelUIX
        '
        Me.LabelUIX.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUIX.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUIX.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUIX, "LabelUIX")
        Me.LabelUIX.Name = "LabelUIX"
        Me.HelpProvider1.SetShowHelp(Me.LabelUIX, CType(resources.GetObject("LabelUIX.ShowHelp"), Boolean))
        '
        'LabelIX
        '
        Me.LabelIX.BackColor = System.Drawing.SystemColors.Control
        Me.LabelIX.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelIX.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelIX, "LabelIX")
        Me.LabelIX.Name = "LabelIX"
        Me.HelpProvider1.SetShowHelp(Me.LabelIX, CType(resources.GetObject("LabelIX.ShowHelp"), Boolean))
        '
        'LabelUAX
        '
        Me.LabelUAX.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUAX.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUAX.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUAX, "LabelUAX")
        Me.LabelUAX.Name = "LabelUAX"
        Me.HelpProvider1.SetShowHelp(Me.LabelUAX, CType(resources.GetObject("LabelUAX.ShowHelp"), Boolean))
        '
        'LabelAX
        '
        Me.LabelAX.BackColor = System.Drawing.SystemColors.Control
        Me.LabelAX.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelAX.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelAX, "LabelAX")
        Me.LabelAX.Name = "LabelAX"
        Me.HelpProvider1.SetShowHelp(Me.LabelAX, CType(resources.GetObject("LabelAX.ShowHelp"), Boolean))
        '
        'LabelUMASS
        '
        Me.LabelUMASS.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUMASS.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUMASS.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUMASS, "LabelUMASS")
        Me.LabelUMASS.Name = "LabelUMASS"
        Me.HelpProvider1.SetShowHelp(Me.LabelUMASS, CType(resources.GetObject("LabelUMASS.ShowHelp"), Boolean))
        '
        'LabelMASS
        '
        Me.LabelMASS.BackColor = System.Drawing.SystemColors.Control
        Me.LabelMASS.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMASS.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelMASS, "LabelMASS")
        Me.LabelMASS.Name = "LabelMASS"
        Me.HelpProvider1.SetShowHelp(Me.LabelMASS, CType(resources.GetObject("LabelMASS.ShowHelp"), Boolean))
        '
        'LabelUTW
        '
        Me.LabelUTW.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUTW.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUTW.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUTW, "LabelUTW")
        Me.LabelUTW.Name = "LabelUTW"
        Me.HelpProvider1.SetShowHelp(Me.LabelUTW, CType(resources.GetObject("LabelUTW.ShowHelp"), Boolean))
        '
        'LabelTW
        '
        Me.LabelTW.BackColor = System.Drawing.SystemColors.Control
        Me.LabelTW.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTW.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelTW, "LabelTW")
        Me.LabelTW.Name = "LabelTW"
        Me.HelpProvider1.SetShowHelp(Me.LabelTW, CType(resources.GetObject("LabelTW.ShowHelp"), Boolean))
        '
        'LabelUTF
        '
        Me.LabelUTF.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUTF.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUTF.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUTF, "LabelUTF")
        Me.LabelUTF.Name = "LabelUTF"
        Me.HelpProvider1.SetShowHelp(Me.LabelUTF, CType(resources.GetObject("LabelUTF.ShowHelp"), Boolean))
        '
        'LabelTF
        '
        Me.LabelTF.BackColor = System.Drawing.SystemColors.Control
        Me.LabelTF.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTF.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelTF, "LabelTF")
        Me.LabelTF.Name = "LabelTF"
        Me.HelpProvider1.SetShowHelp(Me.LabelTF, CType(resources.GetObject("LabelTF.ShowHelp"), Boolean))
        '
        'LabelUBF
        '
        Me.LabelUBF.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUBF.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUBF.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUBF, "LabelUBF")
        Me.LabelUBF.Name = "LabelUBF"
        Me.HelpProvider1.SetShowHelp(Me.LabelUBF, CType(resources.GetObject("LabelUBF.ShowHelp"), Boolean))
        '
        'LabelBF
        '
        Me.LabelBF.BackColor = System.Drawing.SystemColors.Control
        Me.LabelBF.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBF.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelBF, "LabelBF")
        Me.LabelBF.Name = "LabelBF"
        Me.HelpProvider1.SetShowHelp(Me.LabelBF, CType(resources.GetObject("LabelBF.ShowHelp"), Boolean))
        '
        'LabelUH
        '
        Me.LabelUH.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUH.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUH.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUH, "LabelUH")
        Me.LabelUH.Name = "LabelUH"
        Me.HelpProvider1.SetShowHelp(Me.LabelUH, CType(resources.GetObject("LabelUH.ShowHelp"), Boolean))
        '
        'LabelH
        '
        Me.LabelH.BackColor = System.Drawing.SystemColors.Control
        Me.LabelH.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelH.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelH, "LabelH")
        Me.LabelH.Name = "LabelH"
        Me.HelpProvider1.SetShowHelp(Me.LabelH, CType(resources.GetObject("LabelH.ShowHelp"), Boolean))
        '
        'LabelURI
        '
        Me.LabelURI.BackColor = System.Drawing.SystemColors.Control
        Me.LabelURI.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelURI.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelURI, "LabelURI")
        Me.LabelURI.Name = "LabelURI"
        Me.HelpProvider1.SetShowHelp(Me.LabelURI, CType(resources.GetObject("LabelURI.ShowHelp"), Boolean))
        '
        'LabelRI
        '
        Me.LabelRI.BackColor = System.Drawing.SystemColors.Control
        Me.LabelRI.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelRI.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelRI, "LabelRI")
        Me.LabelRI.Name = "LabelRI"
        Me.HelpProvider1.SetShowHelp(Me.LabelRI, CType(resources.GetObject("LabelRI.ShowHelp"), Boolean))
        '
        'LabelURA
        '
        Me.LabelURA.BackColor = System.Drawing.SystemColors.Control
        Me.LabelURA.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelURA.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelURA, "LabelURA")
        Me.LabelURA.Name = "LabelURA"
        Me.HelpProvider1.SetShowHelp(Me.LabelURA, CType(resources.GetObject("LabelURA.ShowHelp"), Boolean))
        '
        'LabelRA
        '
        Me.LabelRA.BackColor = System.Drawing.SystemColors.Control
        Me.LabelRA.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelRA.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelRA, "LabelRA")
        Me.LabelRA.Name = "LabelRA"
        Me.HelpProvider1.SetShowHelp(Me.LabelRA, CType(resources.GetObject("LabelRA.ShowHelp"), Boolean))
        '
        'LabelUWZ
        '
        Me.LabelUWZ.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUWZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUWZ.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUWZ, "LabelUWZ")
        Me.LabelUWZ.Name = "LabelUWZ"
        Me.HelpProvider1.SetShowHelp(Me.LabelUWZ, CType(resources.GetObject("LabelUWZ.ShowHelp"), Boolean))
        '
        'LabelWZ
        '
        Me.LabelWZ.BackColor = System.Drawing.SystemColors.Control
        Me.LabelWZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelWZ.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelWZ, "LabelWZ")
        Me.LabelWZ.Name = "LabelWZ"
        Me.HelpProvider1.SetShowHelp(Me.LabelWZ, CType(resources.GetObject("LabelWZ.ShowHelp"), Boolean))
        '
        'LabelUWY
        '
        Me.LabelUWY.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUWY.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUWY.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUWY, "LabelUWY")
        Me.LabelUWY.Name = "LabelUWY"
        Me.HelpProvider1.SetShowHelp(Me.LabelUWY, CType(resources.GetObject("LabelUWY.ShowHelp"), Boolean))
        '
        'LabelWY
        '
        Me.LabelWY.BackColor = System.Drawing.SystemColors.Control
        Me.LabelWY.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelWY.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelWY, "LabelWY")
        Me.LabelWY.Name = "LabelWY"
        Me.HelpProvider1.SetShowHelp(Me.LabelWY, CType(resources.GetObject("LabelWY.ShowHelp"), Boolean))
        '
        'LabelUWX
        '
        Me.LabelUWX.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUWX.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUWX.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUWX, "LabelUWX")
        Me.LabelUWX.Name = "LabelUWX"
        Me.HelpProvider1.SetShowHelp(Me.LabelUWX, CType(resources.GetObject("LabelUWX.ShowHelp"), Boolean))
        '
        'LabelWX
        '
        Me.LabelWX.BackColor = System.Drawing.SystemColors.Control
        Me.LabelWX.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelWX.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelWX, "LabelWX")
        Me.LabelWX.Name = "LabelWX"
        Me.HelpProvider1.SetShowHelp(Me.LabelWX, CType(resources.GetObject("LabelWX.ShowHelp"), Boolean))
        '
        'LabelUVY
        '
        Me.LabelUVY.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUVY.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelUVY.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelUVY, "LabelUVY")
        Me.LabelUVY.Name = "LabelUVY"
        Me.HelpProvider1.SetShowHelp(Me.LabelUVY, CType(resources.GetObject("LabelUVY.ShowHelp"), Boolean))
        '
        'LabelVY
        '
        Me.LabelVY.BackColor = System.Drawing.SystemColors.Control
        Me.LabelVY.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelVY.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.LabelVY, "LabelVY")
        Me.LabelVY.Name = "LabelVY"
        Me.HelpProvider1.SetShowHelp(Me.LabelVY, CType(resources.GetObject("LabelVY.ShowHelp"), Boolean))
        '
        'CommandButton6
        '
        resources.ApplyResources(Me.CommandButton6, "CommandButton6")
        Me.CommandButton6.BackColor = System.Drawing.SystemColors.Control
        Me.CommandButton6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandButton6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandButton6.Name = "CommandButton6"
        Me.HelpProvider1.SetShowHelp(Me.CommandButton6, CType(resources.GetObject("CommandButton6.ShowHelp"), Boolean))
        Me.CommandButton6.UseVisualStyleBackColor = False
        '
        'CommandButton5
        '
        resources.ApplyResources(Me.CommandButton5, "CommandButton5")
        Me.CommandButton5.BackColor = System.Drawing.SystemColors.Control
        Me.CommandButton5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandButton5.Name = "CommandButton5"
        Me.HelpProvider1.SetShowHelp(Me.CommandButton5, CType(resources.GetObject("CommandButton5.ShowHelp"), Boolean))
        Me.CommandButton5.UseVisualStyleBackColor = False
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnRemoveAll.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.btnRemoveAll, "btnRemoveAll")
        Me.btnRemoveAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.HelpProvider1.SetShowHelp(Me.btnRemoveAll, CType(resources.GetObject("btnRemoveAll.ShowHelp"), Boolean))
        Me.btnRemoveAll.UseVisualStyleBackColor = False
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnRemove.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.btnRemove, "btnRemove")
        Me.btnRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRemove.Name = "btnRemove"
        Me.HelpProvider1.SetShowHelp(Me.btnRemove, CType(resources.GetObject("btnRemove.ShowHelp"), Boolean))
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'btnAddAll
        '
        Me.btnAddAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnAddAll.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.btnAddAll, "btnAddAll")
        Me.btnAddAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAddAll.Name = "btnAddAll"
        Me.HelpProvider1.SetShowHelp(Me.btnAddAll, CType(resources.GetObject("btnAddAll.ShowHelp"), Boolean))
        Me.btnAddAll.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAdd.Name = "btnAdd"
        Me.HelpProvider1.SetShowHelp(Me.btnAdd, CType(resources.GetObject("btnAdd.ShowHelp"), Boolean))
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.SystemColors.Window
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListBox2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ListBox2.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.HelpProvider1.SetShowHelp(Me.ListBox2, CType(resources.GetObject("ListBox2.ShowHelp"), Boolean))
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListBox1.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.HelpProvider1.SetShowHelp(Me.ListBox1, CType(resources.GetObject("ListBox1.ShowHelp"), Boolean))
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.TextBox2, CType(resources.GetObject("TextBox2.ShowHelp"), Boolean))
        '
        'families
        '
        Me.families.BackColor = System.Drawing.SystemColors.Window
        Me.families.Cursor = System.Windows.Forms.Cursors.Default
        Me.families.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.families, "families")
        Me.families.ForeColor = System.Drawing.SystemColors.WindowText
        Me.families.Name = "families"
        Me.HelpProvider1.SetShowHelp(Me.families, CType(resources.GetObject("families.ShowHelp"), Boolean))
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.TextBox1, CType(resources.GetObject("TextBox1.ShowHelp"), Boolean))
        '
        'catalogues
        '
        Me.catalogues.BackColor = System.Drawing.SystemColors.Window
        Me.catalogues.Cursor = System.Windows.Forms.Cursors.Default
        Me.catalogues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.catalogues, "catalogues")
        Me.catalogues.ForeColor = System.Drawing.SystemColors.WindowText
        Me.catalogues.Name = "catalogues"
        Me.HelpProvider1.SetShowHelp(Me.catalogues, CType(resources.GetObject("catalogues.ShowHelp"), Boolean))
        '
        'lblType
        '
        Me.lblType.BackColor = System.Drawing.SystemColors.Control
        Me.lblType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblType.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblType, "lblType")
        Me.lblType.Name = "lblType"
        Me.HelpProvider1.SetShowHelp(Me.lblType, CType(resources.GetObject("lblType.ShowHelp"), Boolean))
        '
        'lblBase
        '
        Me.lblBase.BackColor = System.Drawing.SystemColors.Control
        Me.lblBase.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblBase, "lblBase")
        Me.lblBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBase.Name = "lblBase"
        Me.HelpProvider1.SetShowHelp(Me.lblBase, CType(resources.GetObject("lblBase.ShowHelp"), Boolean))
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Controls.Add(Me.btnAddAll)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox1, CType(resources.GetObject("GroupBox1.ShowHelp"), Boolean))
        Me.GroupBox1.TabStop = False
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox1, CType(resources.GetObject("CheckBox1.ShowHelp"), Boolean))
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListBox2)
        Me.GroupBox2.Controls.Add(Me.btnRemove)
        Me.GroupBox2.Controls.Add(Me.btnRemoveAll)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox2, CType(resources.GetObject("GroupBox2.ShowHelp"), Boolean))
        Me.GroupBox2.TabStop = False
        '
        'frmSectionLabelManager
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gboxSectionProperties)
        Me.Controls.Add(Me.CommandButton6)
        Me.Controls.Add(Me.CommandButton5)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.families)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.catalogues)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.lblBase)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSectionLabelManager"
        Me.HelpProvider1.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.gboxSectionProperties.ResumeLayout(False)
        Me.gboxSectionProperties.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Public WithEvents LabelIZ As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents PictureBox1 As MyPictureBox
#End Region
End Class
