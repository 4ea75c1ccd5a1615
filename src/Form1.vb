Imports TXTextControl
Imports System.Threading
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Every WithEvents field lets Handles clauses in the rest of the class attach to whatever
    ''' object the field holds. Assigning a new object moves those handlers to it, and setting the
    ''' field to Nothing detaches them. These declarations are kept by the Windows Forms designer,
    ''' so hand edits here may be overwritten when the form is changed in the designer.
    ''' </summary>
    Friend WithEvents _statusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents _menuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents _fileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _newFileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _openFileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _fileMenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _saveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _saveAsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _fileMenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _printMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _printPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _fileMenuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _exitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _editMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _undoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _redoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _editMenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _cutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _copyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _pasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _editMenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _selectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _optionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _helpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contentsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _helpMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _aboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents _toolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents _newToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _openToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _saveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolBarSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _cutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _copyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _pasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _helpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _kryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents _textControl As TXTextControl.TextControl
    Friend WithEvents _topRulerBar As TXTextControl.RulerBar
    Friend WithEvents _statusBar As TXTextControl.StatusBar
    Friend WithEvents _sideRulerBar As TXTextControl.RulerBar
    Friend WithEvents _buttonBar As TXTextControl.ButtonBar
    Friend WithEvents _toolBarSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _toolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _updateToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _openPdfWithOptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripMenuItemSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _findMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _replaceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _viewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _normalViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _printLayoutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _headersAndFootersMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _insertMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _pageBreakMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _dateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _pictureMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _textBoxMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tableMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _spellCheckMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _documentStatisticsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _insertMenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _insertMenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _insertMenuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _pageSetupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _pageSetupSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _pageNumbersMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _formatMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tablesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _clearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _spellChecker As TXTextControl.Proofing.TXSpellChecker
    Friend WithEvents _openFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents _saveFileDialog As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread through the message loop. Its handlers
    ''' can touch controls, but a long handler blocks the window, and ticks do not arrive while the
    ''' UI thread is busy.
    ''' </summary>
    Friend WithEvents _timer1 As System.Windows.Forms.Timer
    Friend WithEvents _headerAndFooterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _bottomOfPageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _topOfPageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _removeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _fontMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _fontMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _paragraphMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tabsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _stylesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _imageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _textFrameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _columnsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _bordersMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _bulletsAndNumberingMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tableMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _insertMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tableMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _columnToLeftMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _columnToRightMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _rowAboveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _rowBelowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _deleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tableMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _columnMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _rowsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _cellsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _shiftCellsLeftMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _deleteRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _deleteColumnMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _selectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tableMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _columnMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _rowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _cellMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tableSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _mergeCellsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _splitCellsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _splitTableMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _aboveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _belowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tableSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _gridLinesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _tableSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _propertiesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _spellCheckOptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not read or change any control on this form
    ''' directly. ProgressChanged and RunWorkerCompleted are raised back on the thread that started
    ''' the worker when that thread is the UI thread, so results belong there.
    ''' </summary>
    Friend WithEvents _backgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents _timer3 As System.Windows.Forms.Timer
    Friend WithEvents _downloadDictionariesMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' All the fields above stay Nothing until InitializeComponent has run. Code that reads or
    ''' wires any control belongs after this call, not before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. From the finalizer it is False, and
        ' the contained components may already be finalized, so they are released only on the
        ' first path.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This runs on both paths, even when the container is Nothing, so the base form still
        ' releases its own handle and resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
