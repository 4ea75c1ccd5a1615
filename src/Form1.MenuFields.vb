Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Because these fields are WithEvents, a Handles clause naming one follows whatever object the
    ''' field holds. Assigning a new item moves those handlers to it, and setting the field to
    ''' Nothing detaches them. Renaming a field means renaming it in every Handles clause that names
    ''' it.
    ''' </summary>
    Friend WithEvents insertMenu As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each of these fields is Nothing until something assigns an item to it, so a Handles clause
    ''' naming it receives no events until that assignment happens.
    ''' </summary>
    Friend WithEvents pageBreakMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pictureMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents textBoxMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' tableMenuItem, tablesMenuItem and tableMenuItem1 through tableMenuItem4 are six separate
    ''' fields whose names differ by one letter or digit. A Handles clause that names the wrong one
    ''' still compiles, so the handler ends up attached to a different item without any error.
    ''' </summary>
    Friend WithEvents tableMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spellCheckMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents documentStatisticsMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripSeparator is a ToolStripItem, so it can sit in the same item collections as the
    ''' menu items around it. Declaring it WithEvents only matters if some Handles clause names it.
    ''' </summary>
    Friend WithEvents insertMenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents insertMenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents insertMenuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pageSetupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pageSetupSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pageNumbersMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents formatMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tablesMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Friend makes these fields visible to any code in the same assembly. Code outside this class
    ''' can therefore reassign one, and that moves every handler bound to it onto the new item.
    ''' </summary>
    Friend WithEvents clearMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This Windows Forms timer raises Tick on the UI thread, so its handler may touch controls
    ''' directly. It only ticks while Enabled is True and the message loop is running.
    ''' </summary>
    Friend WithEvents timer1 As System.Windows.Forms.Timer
    Friend WithEvents headerAndFooterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bottomOfPageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents topOfPageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents removeMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These are ToolStripButton fields, not menu items. Their Click event has the same
    ''' EventHandler signature as ToolStripMenuItem.Click, so a single method can list a button and
    ''' a menu item together in one Handles clause.
    ''' </summary>
    Friend WithEvents toolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripButton14 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' toolStripSeparator12 and toolStripSeparator11 lie outside the insertMenuSeparator and
    ''' pageSetupSeparator naming pattern. Search for them by their exact names when changing a
    ''' layout.
    ''' </summary>
    Friend WithEvents toolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents fontMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents fontMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents paragraphMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stylesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents textFrameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents columnsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bordersMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bulletsAndNumberingMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' tableMenuItem1 through tableMenuItem4 are declared in that order but are unrelated fields,
    ''' not an array. Their numbers give no index, and no loop can reach them by position.
    ''' </summary>
    Friend WithEvents tableMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents insertMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tableMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents columnToLeftMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents columnToRightMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rowAboveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rowBelowMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' deleteMenuItem, deleteRowMenuItem and deleteColumnMenuItem are three separate items, so each
    ''' needs its own handler or its own entry in a shared Handles list.
    ''' </summary>
    Friend WithEvents deleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tableMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents columnMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rowsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cellsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents shiftCellsLeftMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deleteRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deleteColumnMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents selectMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The class adds no members after this field. Keep every new WithEvents item in this partial
    ''' class file so all the fields that Handles clauses can name stay in one place.
    ''' </summary>
    Friend WithEvents tableMenuItem4 As System.Windows.Forms.ToolStripMenuItem
End Class
