' Stand-in for the VIBlend Windows Forms controls, a commercial library that no registry here
' serves. Each control is the standard Windows Forms control it acts as, with the designer
' properties that DrasaRex's forms set; those only hold their value.

Namespace VIBlend.Utilities

    Public Enum VIBLEND_THEME
        OFFICESILVER
    End Enum

    ''' <summary>Holds the licence string it is given; it checks nothing.</summary>
    Public NotInheritable Class Licensing
        Public Shared Property LicenseContent As String
    End Class

End Namespace

Namespace VIBlend.WinForms.Controls

    Public Enum LabelItemStyle
        TextOnly
    End Enum

    Public Class vTrackBar
        Inherits TrackBar

        Public Sub New()
            Maximum = 100
            TickStyle = TickStyle.None
        End Sub

        Public Property RoundedCornersMask As Byte
        Public Property RoundedCornersMaskThumb As Byte
        Public Property RoundedCornersRadius As Integer
        Public Property VIBlendTheme As VIBlend.Utilities.VIBLEND_THEME
    End Class

    Public Class vLabel
        Inherits Label

        Public Property DisplayStyle As LabelItemStyle
        Public Property Ellipsis As Boolean
        Public Property Multiline As Boolean
        Public Property RotationAngle As Double
        Public Property VIBlendTheme As VIBlend.Utilities.VIBLEND_THEME

        Public Property ImageAlignment As ContentAlignment
            Get
                Return ImageAlign
            End Get
            Set(value As ContentAlignment)
                ImageAlign = value
            End Set
        End Property

        Public Property TextAlignment As ContentAlignment
            Get
                Return TextAlign
            End Get
            Set(value As ContentAlignment)
                TextAlign = value
            End Set
        End Property

        Public Property UseMnemonics As Boolean
            Get
                Return UseMnemonic
            End Get
            Set(value As Boolean)
                UseMnemonic = value
            End Set
        End Property
    End Class

    Public Class vCheckBox
        Inherits CheckBox
    End Class

    Public Class vButton
        Inherits Button
    End Class

    Public Class vProgressBar
        Inherits ProgressBar
    End Class

    Public Class vCircularProgressBar
        Inherits ProgressBar
    End Class

End Namespace
