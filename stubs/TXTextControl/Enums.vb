' Stand-in for the TXTextControl word-processing component: the enumerations the word processor names.
Namespace TXTextControl

    ''' <summary>
    ''' The component defines further formats, such as AdobePDF, that cannot be named here.
    ''' </summary>
    Public Enum StreamType
        RichTextFormat
        InternalUnicodeFormat
        WordprocessingML
        MSWord
        PlainText
        PlainAnsiText
        HTMLFormat
    End Enum

    Public Enum MeasuringUnit
        Twips
        Millimeter
    End Enum

    Public Enum ViewMode
        Normal
        PageView
    End Enum

    Public Enum HeaderFooterType
        Header = 1
        Footer = 2
        FirstHeader = 4
        FirstFooter = 8
    End Enum

    Public Enum HeaderFooterFrameStyle
        None
        Solid
    End Enum

    Public Enum HeaderFooterActivationStyle
        ActivateDoubleClick
        AutoClickSpaceArea
    End Enum

    Public Enum TableAddPosition
        Before
        After
    End Enum

    Public Enum HorizontalAlignment
        Left
        Center
        Right
    End Enum

    Public Enum TextFrameInsertionMode
        AboveTheText = 1
        BelowTheText = 2
        DisplaceText = 4
    End Enum

    Public Enum ImageInsertionMode
        AboveTheText = 1
        BelowTheText = 2
        DisplaceText = 4
    End Enum

    Public Enum RulerBarAlignment
        Top
        Left
    End Enum

    Public Enum Button
        None
    End Enum

End Namespace
