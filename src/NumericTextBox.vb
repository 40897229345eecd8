''' <summary>
''' A text box that holds an amount: it shows the amount in DisplayFormat followed by Suffix,
''' and reads back what the user typed, where a trailing % divides by 100.
''' </summary>
Public Class NumericTextBox
    Inherits TextBox

    Public Property DisplayFormat As String
    Public Property Suffix As String
    Public Property MaxDecimals As Byte

    Public Property Editable As Boolean
        Get
            Return Not Me.ReadOnly
        End Get
        Set(value As Boolean)
            Me.ReadOnly = Not value
        End Set
    End Property

    Public Property Amount As Decimal
        Get
            Dim value As String = Trim(Text)
            If Suffix <> "" AndAlso value.EndsWith(Suffix) Then value = Trim(Strings.Left(value, value.Length - Suffix.Length))
            Dim divisor As Decimal = 1D
            If value.EndsWith("%") Then
                value = Strings.Left(value, value.Length - 1)
                divisor = 100D
            End If
            If IsNumeric(value) Then Return CDec(value) / divisor
            Return 0D
        End Get
        Set(value As Decimal)
            If MaxDecimals > 0 Then value = Math.Round(value, MaxDecimals)
            Text = Format(value, DisplayFormat) & Suffix
        End Set
    End Property
End Class
