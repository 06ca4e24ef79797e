''' <summary>
''' Stand-in for the OzUD up-down control, which comes from outside this project and cannot be
''' had here. NumericUpDown does the work that OzDtCalc uses; the other members are plain
''' properties that only Form1's designer code sets.
''' </summary>
Public Class OzUD
    Inherits NumericUpDown

    Public Enum ENumCulletPosOnEnter
        NonSelect
    End Enum

    Public Enum EnumInputType
        Numeric
    End Enum

    Public Enum ENumValueOnEnter
        RetainValue
    End Enum

    Public Property AddButtonColor As Color
    Public Property AllowKeyInput As Boolean
    Public Property AutoIncrement As Boolean
    Public Property CulletPositionOnEnter As ENumCulletPosOnEnter
    Public Property InputType As EnumInputType
    Public Property InsertMode As Boolean
    Public Property IntDate As Integer
    Public Property IntTime As Integer
    Public Property PaddingZeroLength As Integer
    Public Property Preset As Decimal
    Public Property SelectionColor As Color
    Public Property SubButtonColor As Color
    Public Property ValueOnEnter As ENumValueOnEnter

    ''' <summary>
    ''' Kept here and not handed to NumericUpDown: Mono's NumericUpDown draws no text when it is
    ''' right-aligned.
    ''' </summary>
    Public Shadows Property TextAlign As HorizontalAlignment

    ''' <summary>
    ''' Mono's NumericUpDown keeps ChangingText set when the text it writes is the one already
    ''' shown, and then takes the next typed number for its own text, so Value missed it.
    ''' </summary>
    Protected Overrides Sub UpdateEditText()
        MyBase.UpdateEditText()
        ChangingText = False
    End Sub
End Class
