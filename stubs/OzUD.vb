' Stand-in for the maker's OzUD library (not available here): a NumericUpDown with the
' members that OzTrim's Form1 and its designer use.
Imports System.Drawing
Imports System.Windows.Forms

Namespace OzUD
    Public Class ValueChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class OzUD
        Inherits NumericUpDown

        Public Enum EnumInputType
            NumberSimple
        End Enum

        Public Enum ENumCulletPosOnEnter
            ZERO_0
        End Enum

        Public Enum ENumValueOnEnter
            NONE_0
        End Enum

        Public Property AddButtonColor As Color
        Public Property AllowKeyInput As Boolean
        Public Property AutoIncrement As Boolean
        Public Property CulletPositionOnEnter As ENumCulletPosOnEnter
        Public Property InputType As EnumInputType
        Public Property InsertMode As Boolean
        Public Property IntDate As Long
        Public Property IntTime As Long
        Public Property PaddingZeroLength As Integer
        Public Property Preset As Decimal
        Public Property SelectionColor As Color
        Public Property SubButtonColor As Color
        Public Property ValueOnEnter As ENumValueOnEnter
        ' Kept, not applied: Mono's right-aligned spinner text scrolls the digits out of view.
        Public Shadows Property TextAlign As HorizontalAlignment

        Public Shadows Event ValueChanged(ByVal sender As Object, ByVal e As ValueChangedEventArgs)

        ' A value outside Minimum..Maximum is brought to the nearest bound.
        Public Shadows Property Value As Decimal
            Get
                Return MyBase.Value
            End Get
            Set(ByVal value As Decimal)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property

        ' Raised once the control is created: the designer's settings raise nothing.
        Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
            MyBase.OnValueChanged(e)
            If IsHandleCreated Then RaiseEvent ValueChanged(Me, New ValueChangedEventArgs)
        End Sub
    End Class
End Namespace
