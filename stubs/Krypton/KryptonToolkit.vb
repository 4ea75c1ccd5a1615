' Stand-in for the ComponentFactory.Krypton.Toolkit window toolkit, which no registry here serves.
' Plain Windows Forms classes with only the members the word processor calls; no palettes are drawn.
Imports System.ComponentModel

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteModeManager
        ProfessionalSystem
        Office2007Blue
    End Enum

    Public Enum LabelStyle
        NormalControl
        NormalPanel
    End Enum

    ''' <summary>A form with an extra caption text shown after the title.</summary>
    Public Class KryptonForm
        Inherits Form

        Public Property TextExtra As String = ""
    End Class

    ''' <summary>Holds the palette choice for the forms; the stand-in draws the plain palette.</summary>
    Public Class KryptonManager
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property GlobalPaletteMode As PaletteModeManager
    End Class

    ''' <summary>The Values of a Krypton control: its text and, beside it, the extra text.</summary>
    Public Class KryptonValues
        Private ReadOnly _owner As Control
        Private _text As String = ""
        Private _extraText As String = ""

        Public Sub New(ByVal owner As Control)
            _owner = owner
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                Show()
            End Set
        End Property

        Public Property ExtraText As String
            Get
                Return _extraText
            End Get
            Set(ByVal value As String)
                _extraText = value
                Show()
            End Set
        End Property

        Private Sub Show()
            _owner.Text = If(_extraText = "", _text, _text & "  " & _extraText)
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public Sub New()
            AutoSize = True
            Values = New KryptonValues(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Values As KryptonValues
        Public Property LabelStyle As LabelStyle
    End Class

    ''' <summary>A label that wraps its text in its width and grows in height to show all of it.</summary>
    Public Class KryptonWrapLabel
        Inherits Label

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Height = TextRenderer.MeasureText(Text, Font, New Size(Width, Integer.MaxValue), TextFormatFlags.WordBreak).Height
        End Sub
    End Class

    Public Class KryptonLinkLabel
        Inherits LinkLabel

        Public Sub New()
            AutoSize = True
            Values = New KryptonValues(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Values As KryptonValues
    End Class

    Public Class KryptonButton
        Inherits Button

        Public Sub New()
            Values = New KryptonValues(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Values As KryptonValues
    End Class

End Namespace
