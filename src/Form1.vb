' Declares the menu, toolbar and ruler controls of a Krypton-styled main window that hosts a TX
' Text Control editor, and lets other code in the same assembly reach the editor and one toolbar
' button through two accessors. The constructor runs InitializeComponent before anything else, so
' the accessors and event handlers rely on it having finished. Dispose releases the form's
' component container first and then hands off to the base form.
Imports TXTextControl
Imports System.Threading
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Because each field is declared WithEvents, any handler written with a Handles clause for it
    ''' is detached from the old object and attached to the new one whenever the field is assigned.
    ''' </summary>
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
    Friend WithEvents _newToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _openToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _saveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolBarSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _cutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _copyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _pasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _helpToolStripButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The two RulerBar fields are TX Text Control ruler components, separate from the editor
    ''' control itself.
    ''' </summary>
    Friend WithEvents _topRulerBar As TXTextControl.RulerBar
    Friend WithEvents _sideRulerBar As TXTextControl.RulerBar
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
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread through the message loop. Its handlers
    ''' can touch controls, but a long handler blocks the window, and ticks do not arrive while the
    ''' UI thread is busy.
    ''' </summary>
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not read or change any control on this form
    ''' directly. ProgressChanged and RunWorkerCompleted are raised back on the thread that started
    ''' the worker when that thread is the UI thread, so results belong there.
    ''' </summary>

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Returns a reference to the live editor, not a copy, so callers change the document shown on
    ''' screen. Like any Windows Forms control, it must only be used from the UI thread, for example
    ''' from ProgressChanged or RunWorkerCompleted and not from DoWork.
    ''' </summary>
    Friend Function GetTextControl() As TXTextControl.TextControl
        Return TextControl
    End Function

    ''' <summary>
    ''' Hands out the same live toolbar button the form displays, so changes a caller makes to it,
    ''' such as enabling it or changing its text, show up on the form at once.
    ''' </summary>
    Friend Function GetButton11() As ToolStripButton
        Return Button11
    End Function

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which is the path taken by
        ' an explicit Dispose call. The Nothing check skips this step when no component container
        ' exists.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Always called, whether or not disposing is True, so the base form still releases its
        ' window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
