Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private _components As System.ComponentModel.IContainer

    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuItem01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDocToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator01 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator02 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem06 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator03 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClickMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem08 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem09 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator04 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator05 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator09 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClickMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem47 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem49 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem51 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem53 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem54 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem55 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem56 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem57 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem58 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem59 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem60 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemTwo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemThree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemFour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemFive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemSix As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemSeven As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemEight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemNine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemTen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemEleven As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClickMenuItem08 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator092 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemTwelve As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemThirteen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator06 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents TextControl As TXTextControl.TextControl
    Friend WithEvents ButtonBar As TXTextControl.ButtonBar
    Friend WithEvents RulerBar02 As TXTextControl.RulerBar
    Friend WithEvents SpellChecker As TXTextControl.Proofing.TXSpellChecker
    Friend WithEvents StatusBar As TXTextControl.StatusBar
    Friend WithEvents RulerBar01 As TXTextControl.RulerBar
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents Button01 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button02 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button03 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button08 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button26 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator07 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button04 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button05 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button06 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button41 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button29 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button27 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button30 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator08 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button28 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button07 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button09 As System.Windows.Forms.ToolStripButton
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FocusTimer As System.Windows.Forms.Timer
    Friend WithEvents UpdateCheckTimer As System.Windows.Forms.Timer
    Friend WithEvents UpdateWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents UpdateNoticeTimer As System.Windows.Forms.Timer

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.MenuItem01 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem02 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem03 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenDocToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator01 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem04 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem05 = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator02 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem06 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem07 = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator03 = New System.Windows.Forms.ToolStripSeparator
        Me.ClickMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem08 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem09 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator04 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator05 = New System.Windows.Forms.ToolStripSeparator
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator09 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem21 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem23 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem24 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem26 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem25 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem27 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem28 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem29 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem03 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem04 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem05 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem30 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem23 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem24 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem25 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem33 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem34 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem36 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem39 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem35 = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator32 = New System.Windows.Forms.ToolStripSeparator
        Me.ClickMenuItem22 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem37 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem38 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem40 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem43 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem44 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem31 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem45 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem46 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem47 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem48 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem49 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem50 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem51 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem52 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem53 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem54 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem55 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem56 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem57 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem58 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem59 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem60 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemTwo = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemThree = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemFour = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorOne = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItemFive = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemSix = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemSeven = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemEight = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemNine = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorTwo = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItemTen = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorThree = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItemEleven = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem07 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClickMenuItem08 = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator092 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemTwelve = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemThirteen = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator06 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem20 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.TextControl = New TXTextControl.TextControl
        Me.ButtonBar = New TXTextControl.ButtonBar
        Me.RulerBar02 = New TXTextControl.RulerBar
        Me.SpellChecker = New TXTextControl.Proofing.TXSpellChecker
        Me.StatusBar = New TXTextControl.StatusBar
        Me.RulerBar01 = New TXTextControl.RulerBar
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.Button01 = New System.Windows.Forms.ToolStripButton
        Me.Button02 = New System.Windows.Forms.ToolStripButton
        Me.Button03 = New System.Windows.Forms.ToolStripButton
        Me.Button12 = New System.Windows.Forms.ToolStripButton
        Me.Button08 = New System.Windows.Forms.ToolStripButton
        Me.Button26 = New System.Windows.Forms.ToolStripButton
        Me.Separator07 = New System.Windows.Forms.ToolStripSeparator
        Me.Button04 = New System.Windows.Forms.ToolStripButton
        Me.Button05 = New System.Windows.Forms.ToolStripButton
        Me.Button06 = New System.Windows.Forms.ToolStripButton
        Me.Separator10 = New System.Windows.Forms.ToolStripSeparator
        Me.Button16 = New System.Windows.Forms.ToolStripButton
        Me.Button14 = New System.Windows.Forms.ToolStripButton
        Me.Separator11 = New System.Windows.Forms.ToolStripSeparator
        Me.Button41 = New System.Windows.Forms.ToolStripButton
        Me.Separator42 = New System.Windows.Forms.ToolStripSeparator
        Me.Button29 = New System.Windows.Forms.ToolStripButton
        Me.Button27 = New System.Windows.Forms.ToolStripButton
        Me.Button10 = New System.Windows.Forms.ToolStripButton
        Me.Separator31 = New System.Windows.Forms.ToolStripSeparator
        Me.Button30 = New System.Windows.Forms.ToolStripButton
        Me.Separator08 = New System.Windows.Forms.ToolStripSeparator
        Me.Button15 = New System.Windows.Forms.ToolStripButton
        Me.Button28 = New System.Windows.Forms.ToolStripButton
        Me.Button13 = New System.Windows.Forms.ToolStripButton
        Me.Button07 = New System.Windows.Forms.ToolStripButton
        Me.Button11 = New System.Windows.Forms.ToolStripButton
        Me.Button09 = New System.Windows.Forms.ToolStripButton
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me._components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.FocusTimer = New System.Windows.Forms.Timer(Me._components)
        Me.UpdateCheckTimer = New System.Windows.Forms.Timer(Me._components)
        Me.UpdateWorker = New System.ComponentModel.BackgroundWorker
        Me.UpdateNoticeTimer = New System.Windows.Forms.Timer(Me._components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStripContainer.ContentPanel.SuspendLayout()
        Me.ToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.StatusStrip.Location = New System.Drawing.Point(0, 659)
        Me.StatusStrip.Name = "StatusStrip1"
        Me.StatusStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip.Size = New System.Drawing.Size(1004, 22)
        Me.StatusStrip.TabIndex = 0
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'MenuStrip
        '
        Me.MenuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem01, Me.MenuItem09, Me.MenuItem24, Me.MenuItem28, Me.ClickMenuItem15, Me.MenuItem31, Me.MenuItem16, Me.MenuItem18})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip1"
        Me.MenuStrip.Size = New System.Drawing.Size(1004, 24)
        Me.MenuStrip.TabIndex = 1
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'MenuItem01
        '
        Me.MenuItem01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem02, Me.MenuItem03, Me.OpenDocToolStripMenuItem, Me.Separator01, Me.MenuItem04, Me.MenuItem05, Me.Separator02, Me.MenuItem06, Me.MenuItem07, Me.Separator03, Me.ClickMenuItem12, Me.Separator13, Me.MenuItem08})
        Me.MenuItem01.Name = "FileToolStripMenuItem"
        Me.MenuItem01.Size = New System.Drawing.Size(37, 20)
        Me.MenuItem01.Text = "&File"
        '
        'MenuItem02
        '
        Me.MenuItem02.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MenuItem02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem02.Name = "NewToolStripMenuItem"
        Me.MenuItem02.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MenuItem02.Size = New System.Drawing.Size(198, 22)
        Me.MenuItem02.Text = "&New"
        '
        'MenuItem03
        '
        Me.MenuItem03.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MenuItem03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem03.Name = "OpenToolStripMenuItem"
        Me.MenuItem03.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MenuItem03.Size = New System.Drawing.Size(198, 22)
        Me.MenuItem03.Text = "&Open"
        '
        'OpenDocToolStripMenuItem
        '
        Me.OpenDocToolStripMenuItem.Image = CType(resources.GetObject("OpenDocToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenDocToolStripMenuItem.Name = "OpenDocToolStripMenuItem"
        Me.OpenDocToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.OpenDocToolStripMenuItem.Text = "Open bgm"
        Me.OpenDocToolStripMenuItem.Visible = False
        '
        'Separator01
        '
        Me.Separator01.Name = "ToolStripSeparator2"
        Me.Separator01.Size = New System.Drawing.Size(195, 6)
        '
        'MenuItem04
        '
        Me.MenuItem04.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MenuItem04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem04.Name = "SaveToolStripMenuItem"
        Me.MenuItem04.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenuItem04.Size = New System.Drawing.Size(198, 22)
        Me.MenuItem04.Text = "&Save"
        '
        'MenuItem05
        '
        Me.MenuItem05.Name = "SaveDocToolStripMenuItem"
        Me.MenuItem05.Size = New System.Drawing.Size(198, 22)
        Me.MenuItem05.Text = "Save bgm"
        '
        'Separator02
        '
        Me.Separator02.Name = "ToolStripSeparator3"
        Me.Separator02.Size = New System.Drawing.Size(195, 6)
        '
        'MenuItem06
        '
        Me.MenuItem06.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MenuItem06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem06.Name = "PrintToolStripMenuItem"
        Me.MenuItem06.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.MenuItem06.Size = New System.Drawing.Size(198, 22)
        Me.MenuItem06.Text = "&Print"
        '
        'MenuItem07
        '
        Me.MenuItem07.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MenuItem07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem07.Name = "PrintPreviewToolStripMenuItem"
        Me.MenuItem07.Size = New System.Drawing.Size(198, 22)
        Me.MenuItem07.Text = "Print Pre&view"
        '
        'Separator03
        '
        Me.Separator03.Name = "ToolStripSeparator4"
        Me.Separator03.Size = New System.Drawing.Size(195, 6)
        '
        'ClickMenuItem12
        '
        Me.ClickMenuItem12.Name = ResourceStrings.be(111251472)
        Me.ClickMenuItem12.Size = New System.Drawing.Size(198, 22)
        Me.ClickMenuItem12.Text = ResourceStrings.be(111251505)
        '
        'Separator13
        '
        Me.Separator13.Name = ResourceStrings.be(111251490)
        Me.Separator13.Size = New System.Drawing.Size(195, 6)
        '
        'MenuItem08
        '
        Me.MenuItem08.Name = "ExitToolStripMenuItem"
        Me.MenuItem08.Size = New System.Drawing.Size(198, 22)
        Me.MenuItem08.Text = "E&xit"
        '
        'MenuItem09
        '
        Me.MenuItem09.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem10, Me.MenuItem11, Me.Separator04, Me.CutToolStripMenuItem, Me.MenuItem13, Me.ClickMenuItem17, Me.MenuItem14, Me.Separator05, Me.DeleteToolStripMenuItem, Me.Separator09, Me.MenuItem21, Me.MenuItem23})
        Me.MenuItem09.Name = "EditToolStripMenuItem"
        Me.MenuItem09.Size = New System.Drawing.Size(39, 20)
        Me.MenuItem09.Text = "&Edit"
        '
        'MenuItem10
        '
        Me.MenuItem10.Name = "UndoToolStripMenuItem"
        Me.MenuItem10.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.MenuItem10.Size = New System.Drawing.Size(144, 22)
        Me.MenuItem10.Text = "&Undo"
        '
        'MenuItem11
        '
        Me.MenuItem11.Name = "RedoToolStripMenuItem"
        Me.MenuItem11.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.MenuItem11.Size = New System.Drawing.Size(144, 22)
        Me.MenuItem11.Text = "Re&do"
        '
        'Separator04
        '
        Me.Separator04.Name = "ToolStripSeparator9"
        Me.Separator04.Size = New System.Drawing.Size(141, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'MenuItem13
        '
        Me.MenuItem13.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MenuItem13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem13.Name = "CopyToolStripMenuItem"
        Me.MenuItem13.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.MenuItem13.Size = New System.Drawing.Size(144, 22)
        Me.MenuItem13.Text = "&Copy"
        '
        'ClickMenuItem17
        '
        Me.ClickMenuItem17.Name = ResourceStrings.be(111253382)
        Me.ClickMenuItem17.Size = New System.Drawing.Size(144, 22)
        Me.ClickMenuItem17.Text = ResourceStrings.be(111253411)
        '
        'MenuItem14
        '
        Me.MenuItem14.Image = CType(resources.GetObject(ResourceStrings.be(111253087)), System.Drawing.Image)
        Me.MenuItem14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuItem14.Name = "PasteToolStripMenuItem"
        Me.MenuItem14.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.MenuItem14.Size = New System.Drawing.Size(144, 22)
        Me.MenuItem14.Text = "&Paste"
        '
        'Separator05
        '
        Me.Separator05.Name = "ToolStripSeparator10"
        Me.Separator05.Size = New System.Drawing.Size(141, 6)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'Separator09
        '
        Me.Separator09.Name = ResourceStrings.be(111253241)
        Me.Separator09.Size = New System.Drawing.Size(141, 6)
        '
        'MenuItem21
        '
        Me.MenuItem21.Name = ResourceStrings.be(111253218)
        Me.MenuItem21.Size = New System.Drawing.Size(144, 22)
        Me.MenuItem21.Text = ResourceStrings.be(111253134)
        '
        'MenuItem23
        '
        Me.MenuItem23.Name = ResourceStrings.be(111253177)
        Me.MenuItem23.Size = New System.Drawing.Size(144, 22)
        Me.MenuItem23.Text = ResourceStrings.be(111252824)
        '
        'MenuItem24
        '
        Me.MenuItem24.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem26, Me.MenuItem25, Me.MenuItem27})
        Me.MenuItem24.Name = ResourceStrings.be(111252822)
        Me.MenuItem24.Size = New System.Drawing.Size(44, 20)
        Me.MenuItem24.Text = ResourceStrings.be(111252850)
        '
        'MenuItem26
        '
        Me.MenuItem26.Name = ResourceStrings.be(111252846)
        Me.MenuItem26.Size = New System.Drawing.Size(172, 22)
        Me.MenuItem26.Text = ResourceStrings.be(111252737)
        '
        'MenuItem25
        '
        Me.MenuItem25.Name = ResourceStrings.be(111252788)
        Me.MenuItem25.Size = New System.Drawing.Size(172, 22)
        Me.MenuItem25.Text = ResourceStrings.be(111252946)
        '
        'MenuItem27
        '
        Me.MenuItem27.Name = ResourceStrings.be(111252933)
        Me.MenuItem27.Size = New System.Drawing.Size(172, 22)
        Me.MenuItem27.Text = ResourceStrings.be(111252894)
        '
        'MenuItem28
        '
        Me.MenuItem28.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem29, Me.ClickMenuItem03, Me.ClickMenuItem04, Me.ClickMenuItem05, Me.MenuItem30, Me.ClickMenuItem14})
        Me.MenuItem28.Name = ResourceStrings.be(111252870)
        Me.MenuItem28.Size = New System.Drawing.Size(48, 20)
        Me.MenuItem28.Text = ResourceStrings.be(111252900)
        '
        'MenuItem29
        '
        Me.MenuItem29.Name = ResourceStrings.be(111252562)
        Me.MenuItem29.Size = New System.Drawing.Size(152, 22)
        Me.MenuItem29.Text = ResourceStrings.be(111252595)
        '
        'ClickMenuItem03
        '
        Me.ClickMenuItem03.Name = ResourceStrings.be(111252580)
        Me.ClickMenuItem03.Size = New System.Drawing.Size(152, 22)
        Me.ClickMenuItem03.Text = ResourceStrings.be(111252480)
        '
        'ClickMenuItem04
        '
        Me.ClickMenuItem04.Name = ResourceStrings.be(111252539)
        Me.ClickMenuItem04.Size = New System.Drawing.Size(152, 22)
        Me.ClickMenuItem04.Text = ResourceStrings.be(111252698)
        '
        'ClickMenuItem05
        '
        Me.ClickMenuItem05.Name = ResourceStrings.be(111252694)
        Me.ClickMenuItem05.Size = New System.Drawing.Size(152, 22)
        Me.ClickMenuItem05.Text = ResourceStrings.be(111252725)
        '
        'MenuItem30
        '
        Me.MenuItem30.Name = ResourceStrings.be(111252710)
        Me.MenuItem30.Size = New System.Drawing.Size(152, 22)
        Me.MenuItem30.Text = ResourceStrings.be(111252611)
        '
        'ClickMenuItem14
        '
        Me.ClickMenuItem14.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClickMenuItem23, Me.ClickMenuItem24, Me.ClickMenuItem25})
        Me.ClickMenuItem14.Name = ResourceStrings.be(111252671)
        Me.ClickMenuItem14.Size = New System.Drawing.Size(152, 22)
        Me.ClickMenuItem14.Text = ResourceStrings.be(111254354)
        '
        'ClickMenuItem23
        '
        Me.ClickMenuItem23.Name = ResourceStrings.be(111254341)
        Me.ClickMenuItem23.Size = New System.Drawing.Size(157, 22)
        Me.ClickMenuItem23.Text = ResourceStrings.be(111254297)
        '
        'ClickMenuItem24
        '
        Me.ClickMenuItem24.Name = ResourceStrings.be(111254286)
        Me.ClickMenuItem24.Size = New System.Drawing.Size(157, 22)
        Me.ClickMenuItem24.Text = ResourceStrings.be(111254319)
        '
        'ClickMenuItem25
        '
        Me.ClickMenuItem25.Name = ResourceStrings.be(111254481)
        Me.ClickMenuItem25.Size = New System.Drawing.Size(157, 22)
        Me.ClickMenuItem25.Text = ResourceStrings.be(111254527)
        '
        'ClickMenuItem15
        '
        Me.ClickMenuItem15.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClickMenuItem33, Me.ClickMenuItem34, Me.ClickMenuItem36, Me.ClickMenuItem39, Me.ClickMenuItem35, Me.Separator32, Me.ClickMenuItem22, Me.ClickMenuItem37, Me.ClickMenuItem38, Me.ClickMenuItem40, Me.ClickMenuItem43, Me.ClickMenuItem44})
        Me.ClickMenuItem15.Name = ResourceStrings.be(111254508)
        Me.ClickMenuItem15.Size = New System.Drawing.Size(57, 20)
        Me.ClickMenuItem15.Text = ResourceStrings.be(111254410)
        '
        'ClickMenuItem33
        '
        Me.ClickMenuItem33.Name = ResourceStrings.be(111254407)
        Me.ClickMenuItem33.Size = New System.Drawing.Size(194, 22)
        Me.ClickMenuItem33.Text = ResourceStrings.be(111254435)
        '
        'ClickMenuItem34
        '
        Me.ClickMenuItem34.Name = ResourceStrings.be(111254110)
        Me.ClickMenuItem34.Size = New System.Drawing.Size(194, 22)
        Me.ClickMenuItem34.Text = ResourceStrings.be(111254143)
        '
        'ClickMenuItem36
        '
        Me.ClickMenuItem36.Name = ResourceStrings.be(111254127)
        Me.ClickMenuItem36.Size = New System.Drawing.Size(194, 22)
        Me.ClickMenuItem36.Text = ResourceStrings.be(111254029)
        '
        'ClickMenuItem39
        '
        Me.ClickMenuItem39.Name = ResourceStrings.be(111254074)
        Me.ClickMenuItem39.Size = New System.Drawing.Size(194, 22)
        Me.ClickMenuItem39.Text = ResourceStrings.be(111254233)
        '
        'ClickMenuItem35
        '
        Me.ClickMenuItem35.Name = ResourceStrings.be(111254231)
        Me.ClickMenuItem35.Size = New System.Drawing.Size(194, 22)
        Me.ClickMenuItem35.Text = ResourceStrings.be(111254259)
        '
        'Separator32
        '
        Me.Separator32.Name = ResourceStrings.be(111254254)
        Me.Separator32.Size = New System.Drawing.Size(191, 6)
        '
        'ClickMenuItem22
        '
        Me.ClickMenuItem22.Name = ResourceStrings.be(111254167)
        Me.ClickMenuItem22.Size = New System.Drawing.Size(194, 22)
        Me.ClickMenuItem22.Text = ResourceStrings.be(111252894)
        '
        'ClickMenuItem37
        '
        Me.ClickMenuItem37.Name = ResourceStrings.be(111254190)
        Me.ClickMenuItem37.Size = New System.Drawing.Size(194, 22)
        Me.ClickMenuItem37.Text = ResourceStrings.be(111252698)
        '
        'ClickMenuItem38
        '
        Me.ClickMenuItem38.Name = ResourceStrings.be(111253835)
        Me.ClickMenuItem38.Size = New System.Drawing.Size(194, 22)
        Me.ClickMenuItem38.Text = ResourceStrings.be(111252725)
        '
        'ClickMenuItem40
        '
        Me.ClickMenuItem40.Name = ResourceStrings.be(111253868)
        Me.ClickMenuItem40.Size = New System.Drawing.Size(194, 22)
        Me.ClickMenuItem40.Text = ResourceStrings.be(111253771)
        '
        'ClickMenuItem43
        '
        Me.ClickMenuItem43.Name = ResourceStrings.be(111253817)
        Me.ClickMenuItem43.Size = New System.Drawing.Size(194, 22)
        Me.ClickMenuItem43.Text = ResourceStrings.be(111253972)
        '
        'ClickMenuItem44
        '
        Me.ClickMenuItem44.Name = ResourceStrings.be(111254000)
        Me.ClickMenuItem44.Size = New System.Drawing.Size(194, 22)
        Me.ClickMenuItem44.Text = ResourceStrings.be(111252611)
        '
        'MenuItem31
        '
        Me.MenuItem31.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem45, Me.MenuItem51, Me.MenuItem59, Me.SeparatorOne, Me.MenuItemFive, Me.MenuItemSix, Me.MenuItemSeven, Me.SeparatorTwo, Me.MenuItemTen, Me.SeparatorThree, Me.MenuItemEleven})
        Me.MenuItem31.Name = ResourceStrings.be(111253918)
        Me.MenuItem31.Size = New System.Drawing.Size(48, 20)
        Me.MenuItem31.Text = ResourceStrings.be(111252611)
        '
        'MenuItem45
        '
        Me.MenuItem45.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClickMenuItem46, Me.ClickMenuItem47, Me.ClickMenuItem48, Me.MenuItem49, Me.ClickMenuItem50})
        Me.MenuItem45.Name = ResourceStrings.be(111253948)
        Me.MenuItem45.Size = New System.Drawing.Size(136, 22)
        Me.MenuItem45.Text = ResourceStrings.be(111253595)
        '
        'ClickMenuItem46
        '
        Me.ClickMenuItem46.Name = ResourceStrings.be(111253576)
        Me.ClickMenuItem46.Size = New System.Drawing.Size(162, 22)
        Me.ClickMenuItem46.Text = ResourceStrings.be(111252611)
        '
        'ClickMenuItem47
        '
        Me.ClickMenuItem47.Name = ResourceStrings.be(111253622)
        Me.ClickMenuItem47.Size = New System.Drawing.Size(162, 22)
        Me.ClickMenuItem47.Text = ResourceStrings.be(111253514)
        '
        'ClickMenuItem48
        '
        Me.ClickMenuItem48.Name = ResourceStrings.be(111253567)
        Me.ClickMenuItem48.Size = New System.Drawing.Size(162, 22)
        Me.ClickMenuItem48.Text = ResourceStrings.be(111253716)
        '
        'MenuItem49
        '
        Me.MenuItem49.Name = ResourceStrings.be(111253754)
        Me.MenuItem49.Size = New System.Drawing.Size(162, 22)
        Me.MenuItem49.Text = ResourceStrings.be(111253658)
        '
        'ClickMenuItem50
        '
        Me.ClickMenuItem50.Name = ResourceStrings.be(111253642)
        Me.ClickMenuItem50.Size = New System.Drawing.Size(162, 22)
        Me.ClickMenuItem50.Text = ResourceStrings.be(111253674)
        '
        'MenuItem51
        '
        Me.MenuItem51.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClickMenuItem52, Me.ClickMenuItem53, Me.ClickMenuItem54, Me.ClickMenuItem55})
        Me.MenuItem51.Name = ResourceStrings.be(111255386)
        Me.MenuItem51.Size = New System.Drawing.Size(136, 22)
        Me.MenuItem51.Text = ResourceStrings.be(111255416)
        '
        'ClickMenuItem52
        '
        Me.ClickMenuItem52.Name = ResourceStrings.be(111255413)
        Me.ClickMenuItem52.Size = New System.Drawing.Size(117, 22)
        Me.ClickMenuItem52.Text = ResourceStrings.be(111252611)
        '
        'ClickMenuItem53
        '
        Me.ClickMenuItem53.Name = ResourceStrings.be(111255315)
        Me.ClickMenuItem53.Size = New System.Drawing.Size(117, 22)
        Me.ClickMenuItem53.Text = ResourceStrings.be(111255345)
        '
        'ClickMenuItem54
        '
        Me.ClickMenuItem54.Name = ResourceStrings.be(111255342)
        Me.ClickMenuItem54.Size = New System.Drawing.Size(117, 22)
        Me.ClickMenuItem54.Text = ResourceStrings.be(111255498)
        '
        'ClickMenuItem55
        '
        Me.ClickMenuItem55.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClickMenuItem56, Me.ClickMenuItem57, Me.ClickMenuItem58})
        Me.ClickMenuItem55.Name = ResourceStrings.be(111255493)
        Me.ClickMenuItem55.Size = New System.Drawing.Size(117, 22)
        Me.ClickMenuItem55.Text = ResourceStrings.be(111255522)
        '
        'ClickMenuItem56
        '
        Me.ClickMenuItem56.Name = ResourceStrings.be(111255454)
        Me.ClickMenuItem56.Size = New System.Drawing.Size(153, 22)
        Me.ClickMenuItem56.Text = ResourceStrings.be(111255476)
        '
        'ClickMenuItem57
        '
        Me.ClickMenuItem57.Name = ResourceStrings.be(111255131)
        Me.ClickMenuItem57.Size = New System.Drawing.Size(153, 22)
        Me.ClickMenuItem57.Text = ResourceStrings.be(111255164)
        '
        'ClickMenuItem58
        '
        Me.ClickMenuItem58.Name = ResourceStrings.be(111255149)
        Me.ClickMenuItem58.Size = New System.Drawing.Size(153, 22)
        Me.ClickMenuItem58.Text = ResourceStrings.be(111255041)
        '
        'MenuItem59
        '
        Me.MenuItem59.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem60, Me.MenuItemTwo, Me.MenuItemThree, Me.MenuItemFour})
        Me.MenuItem59.Name = ResourceStrings.be(111255093)
        Me.MenuItem59.Size = New System.Drawing.Size(136, 22)
        Me.MenuItem59.Text = ResourceStrings.be(111255251)
        '
        'MenuItem60
        '
        Me.MenuItem60.Name = ResourceStrings.be(111255232)
        Me.MenuItem60.Size = New System.Drawing.Size(117, 22)
        Me.MenuItem60.Text = ResourceStrings.be(111252611)
        '
        'MenuItemTwo
        '
        Me.MenuItemTwo.Name = ResourceStrings.be(111255278)
        Me.MenuItemTwo.Size = New System.Drawing.Size(117, 22)
        Me.MenuItemTwo.Text = ResourceStrings.be(111255345)
        '
        'MenuItemThree
        '
        Me.MenuItemThree.Name = ResourceStrings.be(111255181)
        Me.MenuItemThree.Size = New System.Drawing.Size(117, 22)
        Me.MenuItemThree.Text = ResourceStrings.be(111255208)
        '
        'MenuItemFour
        '
        Me.MenuItemFour.Name = ResourceStrings.be(111255202)
        Me.MenuItemFour.Size = New System.Drawing.Size(117, 22)
        Me.MenuItemFour.Text = ResourceStrings.be(111254862)
        '
        'SeparatorOne
        '
        Me.SeparatorOne.Name = ResourceStrings.be(111254905)
        Me.SeparatorOne.Size = New System.Drawing.Size(133, 6)
        '
        'MenuItemFive
        '
        Me.MenuItemFive.Name = ResourceStrings.be(111254882)
        Me.MenuItemFive.Size = New System.Drawing.Size(136, 22)
        Me.MenuItemFive.Text = ResourceStrings.be(111254788)
        '
        'MenuItemSix
        '
        Me.MenuItemSix.Name = ResourceStrings.be(111254838)
        Me.MenuItemSix.Size = New System.Drawing.Size(136, 22)
        Me.MenuItemSix.Text = ResourceStrings.be(111254984)
        '
        'MenuItemSeven
        '
        Me.MenuItemSeven.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemEight, Me.MenuItemNine})
        Me.MenuItemSeven.Name = ResourceStrings.be(111255034)
        Me.MenuItemSeven.Size = New System.Drawing.Size(136, 22)
        Me.MenuItemSeven.Text = ResourceStrings.be(111254940)
        '
        'MenuItemEight
        '
        Me.MenuItemEight.Name = ResourceStrings.be(111254926)
        Me.MenuItemEight.Size = New System.Drawing.Size(108, 22)
        Me.MenuItemEight.Text = ResourceStrings.be(111254955)
        '
        'MenuItemNine
        '
        Me.MenuItemNine.Name = ResourceStrings.be(111254951)
        Me.MenuItemNine.Size = New System.Drawing.Size(108, 22)
        Me.MenuItemNine.Text = ResourceStrings.be(111254596)
        '
        'SeparatorTwo
        '
        Me.SeparatorTwo.Name = ResourceStrings.be(111254640)
        Me.SeparatorTwo.Size = New System.Drawing.Size(133, 6)
        '
        'MenuItemTen
        '
        Me.MenuItemTen.Name = ResourceStrings.be(111254553)
        Me.MenuItemTen.Size = New System.Drawing.Size(136, 22)
        Me.MenuItemTen.Text = ResourceStrings.be(111254586)
        '
        'SeparatorThree
        '
        Me.SeparatorThree.Name = ResourceStrings.be(111254571)
        Me.SeparatorThree.Size = New System.Drawing.Size(133, 6)
        '
        'MenuItemEleven
        '
        Me.MenuItemEleven.Name = ResourceStrings.be(111254740)
        Me.MenuItemEleven.Size = New System.Drawing.Size(136, 22)
        Me.MenuItemEleven.Text = ResourceStrings.be(111254774)
        '
        'MenuItem16
        '
        Me.MenuItem16.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClickMenuItem07, Me.ClickMenuItem08, Me.Separator092, Me.MenuItem17, Me.MenuItemTwelve, Me.MenuItemThirteen})
        Me.MenuItem16.Name = ResourceStrings.be(111254759)
        Me.MenuItem16.Size = New System.Drawing.Size(48, 20)
        Me.MenuItem16.Text = ResourceStrings.be(111254660)
        '
        'ClickMenuItem07
        '
        Me.ClickMenuItem07.Name = ResourceStrings.be(111254705)
        Me.ClickMenuItem07.Size = New System.Drawing.Size(257, 22)
        Me.ClickMenuItem07.Text = ResourceStrings.be(111248211)
        '
        'ClickMenuItem08
        '
        Me.ClickMenuItem08.Name = ResourceStrings.be(111248197)
        Me.ClickMenuItem08.Size = New System.Drawing.Size(257, 22)
        Me.ClickMenuItem08.Text = ResourceStrings.be(111248159)
        '
        'Separator092
        '
        Me.Separator092.Name = ResourceStrings.be(111248128)
        Me.Separator092.Size = New System.Drawing.Size(254, 6)
        '
        'MenuItem17
        '
        Me.MenuItem17.Name = ResourceStrings.be(111248169)
        Me.MenuItem17.Size = New System.Drawing.Size(257, 22)
        Me.MenuItem17.Text = ResourceStrings.be(111248328)
        Me.MenuItem17.Visible = False
        '
        'MenuItemTwelve
        '
        Me.MenuItemTwelve.Name = ResourceStrings.be(111248327)
        Me.MenuItemTwelve.Size = New System.Drawing.Size(257, 22)
        Me.MenuItemTwelve.Text = ResourceStrings.be(111248272)
        '
        'MenuItemThirteen
        '
        Me.MenuItemThirteen.Name = ResourceStrings.be(111248314)
        Me.MenuItemThirteen.Size = New System.Drawing.Size(257, 22)
        Me.MenuItemThirteen.Text = ResourceStrings.be(111247937)
        Me.MenuItemThirteen.Visible = False
        '
        'MenuItem18
        '
        Me.MenuItem18.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem19, Me.Separator06, Me.MenuItem20})
        Me.MenuItem18.Name = ResourceStrings.be(111247897)
        Me.MenuItem18.Size = New System.Drawing.Size(44, 20)
        Me.MenuItem18.Text = ResourceStrings.be(111247877)
        '
        'MenuItem19
        '
        Me.MenuItem19.Name = ResourceStrings.be(111247921)
        Me.MenuItem19.Size = New System.Drawing.Size(152, 22)
        Me.MenuItem19.Text = "Formatting"
        '
        'Separator06
        '
        Me.Separator06.Name = ResourceStrings.be(111248065)
        Me.Separator06.Size = New System.Drawing.Size(149, 6)
        '
        'MenuItem20
        '
        Me.MenuItem20.Name = ResourceStrings.be(111248107)
        Me.MenuItem20.Size = New System.Drawing.Size(152, 22)
        Me.MenuItem20.Text = ResourceStrings.be(111248008)
        '
        'ToolStripContainer
        '
        '
        'ToolStripContainer.ContentPanel
        '
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.TextControl)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.RulerBar01)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.StatusBar)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.RulerBar02)
        Me.ToolStripContainer.ContentPanel.Controls.Add(Me.ButtonBar)
        Me.ToolStripContainer.ContentPanel.Size = New System.Drawing.Size(1004, 592)
        Me.ToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer.Name = "ToolStripContainer1"
        Me.ToolStripContainer.Size = New System.Drawing.Size(1004, 659)
        Me.ToolStripContainer.TabIndex = 2
        Me.ToolStripContainer.Text = "ToolStripContainer1"
        '
        'ToolStripContainer.TopToolStripPanel
        '
        Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.MenuStrip)
        Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.ToolStrip)
        '
        'TextControl
        '
        Me.TextControl.AllowDrag = True
        Me.TextControl.AllowDrop = True
        Me.TextControl.ButtonBar = Me.ButtonBar
        Me.TextControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl.Font = New System.Drawing.Font(ResourceStrings.be(111248034), 10.0!)
        Me.TextControl.HeaderFooterFrameStyle = TXTextControl.HeaderFooterFrameStyle.Solid
        Me.TextControl.Location = New System.Drawing.Point(25, 53)
        Me.TextControl.Name = "TextControl1"
        Me.TextControl.RulerBar = Me.RulerBar02
        Me.TextControl.Size = New System.Drawing.Size(979, 517)
        Me.TextControl.SpellChecker = Me.SpellChecker
        Me.TextControl.StatusBar = Me.StatusBar
        Me.TextControl.TabIndex = 5
        Me.TextControl.VerticalRulerBar = Me.RulerBar01
        '
        'ButtonBar
        '
        Me.ButtonBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonBar.ButtonOffsets = New Integer() {10, 10, 10, 0, 0, 10, 0, 0, 0, 10, 0, 0, 10, 10, 10, 0, 0, 0, 0, 0, 0, 0}
        Me.ButtonBar.ButtonPositions = New TXTextControl.Button() {CType(1, TXTextControl.Button), CType(2, TXTextControl.Button), CType(11, TXTextControl.Button), CType(12, TXTextControl.Button), CType(13, TXTextControl.Button), CType(21, TXTextControl.Button), CType(22, TXTextControl.Button), CType(23, TXTextControl.Button), CType(24, TXTextControl.Button), CType(33, TXTextControl.Button), CType(32, TXTextControl.Button), CType(35, TXTextControl.Button), CType(34, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button)}
        Me.ButtonBar.ButtonSeparators = New Boolean() {False, False, True, False, False, True, False, False, False, True, False, False, True, True, True, False, False, False, False, False, False, False}
        Me.ButtonBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonBar.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar.Name = "ButtonBar1"
        Me.ButtonBar.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.ButtonBar.Size = New System.Drawing.Size(1004, 28)
        Me.ButtonBar.TabIndex = 0
        Me.ButtonBar.Text = "ButtonBar1"
        '
        'RulerBar02
        '
        Me.RulerBar02.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RulerBar02.Dock = System.Windows.Forms.DockStyle.Top
        Me.RulerBar02.Location = New System.Drawing.Point(0, 28)
        Me.RulerBar02.Name = "RulerBar1"
        Me.RulerBar02.Size = New System.Drawing.Size(1004, 25)
        Me.RulerBar02.TabIndex = 1
        Me.RulerBar02.Text = "RulerBar1"
        '
        'StatusBar
        '
        Me.StatusBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar.Location = New System.Drawing.Point(0, 570)
        Me.StatusBar.Name = "StatusBar1"
        Me.StatusBar.Size = New System.Drawing.Size(1004, 22)
        Me.StatusBar.TabIndex = 3
        '
        'RulerBar01
        '
        Me.RulerBar01.Alignment = TXTextControl.RulerBarAlignment.Left
        Me.RulerBar01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RulerBar01.Dock = System.Windows.Forms.DockStyle.Left
        Me.RulerBar01.Location = New System.Drawing.Point(0, 53)
        Me.RulerBar01.Name = "VRuler"
        Me.RulerBar01.Size = New System.Drawing.Size(25, 517)
        Me.RulerBar01.TabIndex = 4
        Me.RulerBar01.Text = "VRuler"
        '
        'ToolStrip
        '
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button01, Me.Button02, Me.Button03, Me.Button12, Me.Button08, Me.Button26, Me.Separator07, Me.Button04, Me.Button05, Me.Button06, Me.Separator10, Me.Button16, Me.Button14, Me.Separator11, Me.Button41, Me.Separator42, Me.Button29, Me.Button27, Me.Button10, Me.Separator31, Me.Button30, Me.Separator08, Me.Button15, Me.Button28, Me.Button13, Me.Button07, Me.Button11, Me.Button09})
        Me.ToolStrip.Location = New System.Drawing.Point(3, 24)
        Me.ToolStrip.Margin = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.ToolStrip.Name = "ToolStrip1"
        Me.ToolStrip.Size = New System.Drawing.Size(711, 43)
        Me.ToolStrip.TabIndex = 2
        '
        'Button01
        '
        Me.Button01.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button01.Image = CType(resources.GetObject("tsbNew.Image"), System.Drawing.Image)
        Me.Button01.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button01.Margin = New System.Windows.Forms.Padding(5, 1, 5, 2)
        Me.Button01.Name = "tsbNew"
        Me.Button01.Size = New System.Drawing.Size(28, 40)
        Me.Button01.Text = "&New"
        Me.Button01.ToolTipText = "New File"
        '
        'Button02
        '
        Me.Button02.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button02.Image = CType(resources.GetObject("tsbOpen.Image"), System.Drawing.Image)
        Me.Button02.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button02.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.Button02.Name = "tsbOpen"
        Me.Button02.Size = New System.Drawing.Size(28, 40)
        Me.Button02.Text = "&Open"
        Me.Button02.ToolTipText = "Open"
        '
        'Button03
        '
        Me.Button03.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button03.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.Button03.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button03.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.Button03.Name = "tsbSave"
        Me.Button03.Size = New System.Drawing.Size(28, 40)
        Me.Button03.Text = "&Save"
        Me.Button03.ToolTipText = "Save Document"
        '
        'Button12
        '
        Me.Button12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button12.Image = CType(resources.GetObject("tsbPrint.Image"), System.Drawing.Image)
        Me.Button12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button12.ImageTransparentColor = System.Drawing.Color.Black
        Me.Button12.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.Button12.Name = "tsbPrint"
        Me.Button12.Size = New System.Drawing.Size(28, 40)
        Me.Button12.Text = "tsbPrint"
        Me.Button12.ToolTipText = "Print"
        '
        'Button08
        '
        Me.Button08.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button08.Image = CType(resources.GetObject("tsbPrintPreview.Image"), System.Drawing.Image)
        Me.Button08.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button08.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button08.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.Button08.Name = "tsbPrintPreview"
        Me.Button08.Size = New System.Drawing.Size(28, 40)
        Me.Button08.Text = "tsbPrintPreview"
        Me.Button08.ToolTipText = "Print Preview"
        '
        'Button26
        '
        Me.Button26.AutoSize = False
        Me.Button26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button26.Image = CType(resources.GetObject(ResourceStrings.be(111247500)), System.Drawing.Image)
        Me.Button26.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button26.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.Button26.Name = ResourceStrings.be(111247529)
        Me.Button26.Size = New System.Drawing.Size(28, 39)
        Me.Button26.Text = ResourceStrings.be(111247529)
        Me.Button26.ToolTipText = ResourceStrings.be(111251505)
        '
        'Separator07
        '
        Me.Separator07.Margin = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Separator07.Name = "ToolStripSeparator14ss"
        Me.Separator07.Size = New System.Drawing.Size(6, 43)
        '
        'Button04
        '
        Me.Button04.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button04.Image = CType(resources.GetObject("tsbCut.Image"), System.Drawing.Image)
        Me.Button04.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button04.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.Button04.Name = "tsbCut"
        Me.Button04.Size = New System.Drawing.Size(28, 40)
        Me.Button04.Text = "&Cut"
        '
        'Button05
        '
        Me.Button05.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button05.Image = CType(resources.GetObject("tsbCopy.Image"), System.Drawing.Image)
        Me.Button05.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button05.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.Button05.Name = "tsbCopy"
        Me.Button05.Size = New System.Drawing.Size(28, 40)
        Me.Button05.Text = "&Copy"
        '
        'Button06
        '
        Me.Button06.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button06.Image = CType(resources.GetObject("tsbPaste.Image"), System.Drawing.Image)
        Me.Button06.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button06.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.Button06.Name = "tsbPaste"
        Me.Button06.Size = New System.Drawing.Size(28, 40)
        Me.Button06.Text = "&Paste"
        '
        'Separator10
        '
        Me.Separator10.Margin = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Separator10.Name = ResourceStrings.be(111249283)
        Me.Separator10.Size = New System.Drawing.Size(6, 43)
        '
        'Button16
        '
        Me.Button16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button16.Image = CType(resources.GetObject(ResourceStrings.be(111249326)), System.Drawing.Image)
        Me.Button16.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button16.Margin = New System.Windows.Forms.Padding(0, 1, 7, 2)
        Me.Button16.Name = ResourceStrings.be(111248972)
        Me.Button16.Size = New System.Drawing.Size(23, 40)
        Me.Button16.Text = ResourceStrings.be(111248972)
        Me.Button16.ToolTipText = ResourceStrings.be(111249012)
        '
        'Button14
        '
        Me.Button14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button14.Image = CType(resources.GetObject(ResourceStrings.be(111249007)), System.Drawing.Image)
        Me.Button14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button14.Name = ResourceStrings.be(111248908)
        Me.Button14.Size = New System.Drawing.Size(23, 40)
        Me.Button14.Text = ResourceStrings.be(111248908)
        Me.Button14.ToolTipText = ResourceStrings.be(111248947)
        '
        'Separator11
        '
        Me.Separator11.Margin = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Separator11.Name = ResourceStrings.be(111248942)
        Me.Separator11.Size = New System.Drawing.Size(6, 43)
        '
        'Button41
        '
        Me.Button41.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button41.Image = CType(resources.GetObject(ResourceStrings.be(111249096)), System.Drawing.Image)
        Me.Button41.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button41.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button41.Name = ResourceStrings.be(111249142)
        Me.Button41.Size = New System.Drawing.Size(23, 40)
        Me.Button41.Text = ResourceStrings.be(111249142)
        Me.Button41.ToolTipText = ResourceStrings.be(111249054)
        '
        'Separator42
        '
        Me.Separator42.Name = ResourceStrings.be(111249083)
        Me.Separator42.Size = New System.Drawing.Size(6, 43)
        '
        'Button29
        '
        Me.Button29.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button29.Image = CType(resources.GetObject(ResourceStrings.be(111249062)), System.Drawing.Image)
        Me.Button29.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button29.Margin = New System.Windows.Forms.Padding(5, 1, 5, 2)
        Me.Button29.Name = ResourceStrings.be(111248708)
        Me.Button29.Size = New System.Drawing.Size(28, 40)
        Me.Button29.Text = ResourceStrings.be(111248708)
        Me.Button29.ToolTipText = ResourceStrings.be(111248748)
        '
        'Button27
        '
        Me.Button27.AutoSize = False
        Me.Button27.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button27.Image = CType(resources.GetObject(ResourceStrings.be(111248648)), System.Drawing.Image)
        Me.Button27.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button27.Margin = New System.Windows.Forms.Padding(5, 1, 5, 2)
        Me.Button27.Name = ResourceStrings.be(111248694)
        Me.Button27.Size = New System.Drawing.Size(28, 39)
        Me.Button27.Text = ResourceStrings.be(111248694)
        Me.Button27.ToolTipText = ResourceStrings.be(111248862)
        '
        'Button10
        '
        Me.Button10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button10.Image = CType(resources.GetObject(ResourceStrings.be(111248846)), System.Drawing.Image)
        Me.Button10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button10.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.Button10.Name = ResourceStrings.be(111248875)
        Me.Button10.Size = New System.Drawing.Size(28, 40)
        Me.Button10.Text = ResourceStrings.be(111248875)
        Me.Button10.ToolTipText = ResourceStrings.be(111248786)
        '
        'Separator31
        '
        Me.Separator31.Name = ResourceStrings.be(111248775)
        Me.Separator31.Size = New System.Drawing.Size(6, 43)
        '
        'Button30
        '
        Me.Button30.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button30.Image = CType(resources.GetObject(ResourceStrings.be(111248802)), System.Drawing.Image)
        Me.Button30.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button30.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button30.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Button30.Name = ResourceStrings.be(111248448)
        Me.Button30.Size = New System.Drawing.Size(23, 40)
        Me.Button30.ToolTipText = ResourceStrings.be(111248488)
        '
        'Separator08
        '
        Me.Separator08.Name = ResourceStrings.be(111248393)
        Me.Separator08.Size = New System.Drawing.Size(6, 43)
        '
        'Button15
        '
        Me.Button15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button15.Image = CType(resources.GetObject(ResourceStrings.be(111248435)), System.Drawing.Image)
        Me.Button15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button15.ImageTransparentColor = System.Drawing.Color.Black
        Me.Button15.Margin = New System.Windows.Forms.Padding(4, 1, 5, 2)
        Me.Button15.Name = ResourceStrings.be(111248592)
        Me.Button15.Size = New System.Drawing.Size(28, 40)
        Me.Button15.Text = ResourceStrings.be(111248592)
        Me.Button15.ToolTipText = ResourceStrings.be(111248583)
        '
        'Button28
        '
        Me.Button28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button28.Image = CType(resources.GetObject(ResourceStrings.be(111248618)), System.Drawing.Image)
        Me.Button28.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button28.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.Button28.Name = ResourceStrings.be(111248520)
        Me.Button28.Size = New System.Drawing.Size(28, 40)
        Me.Button28.Text = ResourceStrings.be(111248520)
        Me.Button28.ToolTipText = ResourceStrings.be(111248560)
        '
        'Button13
        '
        Me.Button13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button13.Image = CType(resources.GetObject(ResourceStrings.be(111250264)), System.Drawing.Image)
        Me.Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button13.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.Button13.Name = ResourceStrings.be(111250245)
        Me.Button13.Size = New System.Drawing.Size(28, 40)
        Me.Button13.Text = ResourceStrings.be(111250245)
        Me.Button13.ToolTipText = ResourceStrings.be(111250284)
        '
        'Button07
        '
        Me.Button07.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button07.Image = CType(resources.GetObject("tsbTextControl.Image"), System.Drawing.Image)
        Me.Button07.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button07.Margin = New System.Windows.Forms.Padding(4, 7, 6, 8)
        Me.Button07.Name = "tsbTextControl"
        Me.Button07.Size = New System.Drawing.Size(28, 28)
        Me.Button07.Text = "TextControl..."
        Me.Button07.ToolTipText = "Formatting"
        '
        'Button11
        '
        Me.Button11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button11.Image = CType(resources.GetObject(ResourceStrings.be(111250231)), System.Drawing.Image)
        Me.Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button11.Margin = New System.Windows.Forms.Padding(5, 1, 6, 2)
        Me.Button11.Name = ResourceStrings.be(111250384)
        Me.Button11.Size = New System.Drawing.Size(28, 40)
        Me.Button11.Text = ResourceStrings.be(111250371)
        Me.Button11.ToolTipText = ResourceStrings.be(111250410)
        Me.Button11.Visible = False
        '
        'Button09
        '
        Me.Button09.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button09.Image = CType(resources.GetObject(ResourceStrings.be(111250326)), System.Drawing.Image)
        Me.Button09.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button09.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button09.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.Button09.Name = ResourceStrings.be(111250355)
        Me.Button09.Size = New System.Drawing.Size(28, 40)
        Me.Button09.Text = ResourceStrings.be(111250355)
        Me.Button09.ToolTipText = ResourceStrings.be(111248328)
        Me.Button09.Visible = False
        '
        'KryptonManager
        '
        Me.KryptonManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Blue
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "AbleWord Document (*.abw, *.zip)|*.abw;*.zip|All Files (*.*)|*.*"
        Me.OpenFileDialog.SupportMultiDottedExtensions = True
        Me.OpenFileDialog.Title = "Open AbleWord Document"
        '
        'FocusTimer
        '
        Me.FocusTimer.Enabled = True
        Me.FocusTimer.Interval = 500
        '
        'UpdateCheckTimer
        '
        Me.UpdateCheckTimer.Enabled = True
        Me.UpdateCheckTimer.Interval = 3000
        '
        'UpdateNoticeTimer
        '
        Me.UpdateNoticeTimer.Enabled = True
        Me.UpdateNoticeTimer.Interval = 12000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 681)
        Me.Controls.Add(Me.ToolStripContainer)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AbleWord (c) Zendavik Systems"
        Me.TextExtra = ""
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer.ResumeLayout(False)
        Me.ToolStripContainer.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
