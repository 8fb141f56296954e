Namespace Global.GALRARIX.LED

    ''' <summary>
    ''' How an LED display draws its digits.
    ''' </summary>
    Public Enum LEDTypeEnum
        ''' <summary>Seven-segment digits.</summary>
        Segments = 0
        ''' <summary>Digits written in the display's FontDigitFont.</summary>
        Font = 1
    End Enum

End Namespace
