' Stand-in for the maker's licence check (GALRARIX.Registration.RegMain), which is not to be had.
' It always refuses: no key, setting or start passes it.
Namespace Global.GALRARIX.Registration

    Public Class RegMain

        Public Enum FeatureStateReturn
            Disable = 0
            Enable = 1
        End Enum

        ''' <summary>
        ''' Answers whether a licensed feature may be used. The stand-in never licenses one.
        ''' </summary>
        Public Function FeatureEnable(ByVal FeatureNumber As Integer, ByVal FeatureName As String) As FeatureStateReturn
            Return FeatureStateReturn.Disable
        End Function

    End Class

End Namespace
