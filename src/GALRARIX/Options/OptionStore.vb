Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' The kinds of option an OptionStore holds. The same name may be used under several kinds.
    ''' </summary>
    Public Enum OptionKind
        Text
        Picture
        Sound
        Time
        ClockDirection
        DigitType
        Key
        Color
    End Enum

    ''' <summary>
    ''' Named options, each with a default and a current value, that can be saved to and loaded
    ''' from the registry. An option is known by its kind and its name; using a name that was
    ''' never added under that kind throws KeyNotFoundException.
    ''' </summary>
    Public Class OptionStore

        Private Class OptionEntry
            Public Kind As OptionKind
            Public DefaultValue As Object
            Public Value As Object
        End Class

        Private ReadOnly Entries As New Dictionary(Of String, OptionEntry)

        Private Shared Function EntryName(ByVal Kind As OptionKind, ByVal Name As String) As String
            Return Kind.ToString() & "." & Name
        End Function

        Private Function Entry(ByVal Kind As OptionKind, ByVal Name As String) As OptionEntry
            Return Entries(EntryName(Kind, Name))
        End Function

        ''' <summary>
        ''' Adds an option and sets its value to its default.
        ''' </summary>
        Public Sub Add(ByVal Kind As OptionKind, ByVal Name As String, ByVal DefaultValue As Object)
            Entries.Add(EntryName(Kind, Name), New OptionEntry With {.Kind = Kind, .DefaultValue = DefaultValue, .Value = DefaultValue})
        End Sub

        ''' <summary>
        ''' A text option. Check boxes keep their CheckState here as "0" or "1".
        ''' </summary>
        Public Property Text(ByVal Name As String) As String
            Get
                Return Entry(OptionKind.Text, Name).Value
            End Get
            Set(ByVal value As String)
                Entry(OptionKind.Text, Name).Value = value
            End Set
        End Property

        Public Property Picture(ByVal Name As String) As String
            Get
                Return Entry(OptionKind.Picture, Name).Value
            End Get
            Set(ByVal value As String)
                Entry(OptionKind.Picture, Name).Value = value
            End Set
        End Property

        Public Property Sound(ByVal Name As String) As String
            Get
                Return Entry(OptionKind.Sound, Name).Value
            End Get
            Set(ByVal value As String)
                Entry(OptionKind.Sound, Name).Value = value
            End Set
        End Property

        Public Property Time(ByVal Name As String) As TimeSpan
            Get
                Return Entry(OptionKind.Time, Name).Value
            End Get
            Set(ByVal value As TimeSpan)
                Entry(OptionKind.Time, Name).Value = value
            End Set
        End Property

        Public Property ClockDirection(ByVal Name As String) As GALRARIX.Timing.TimeKeeper.CountDirectionEnum
            Get
                Return Entry(OptionKind.ClockDirection, Name).Value
            End Get
            Set(ByVal value As GALRARIX.Timing.TimeKeeper.CountDirectionEnum)
                Entry(OptionKind.ClockDirection, Name).Value = value
            End Set
        End Property

        Public Property DigitType(ByVal Name As String) As GALRARIX.LED.LEDTypeEnum
            Get
                Return Entry(OptionKind.DigitType, Name).Value
            End Get
            Set(ByVal value As GALRARIX.LED.LEDTypeEnum)
                Entry(OptionKind.DigitType, Name).Value = value
            End Set
        End Property

        Public Property Key(ByVal Name As String) As Keys
            Get
                Return Entry(OptionKind.Key, Name).Value
            End Get
            Set(ByVal value As Keys)
                Entry(OptionKind.Key, Name).Value = value
            End Set
        End Property

        Public Property Color(ByVal Name As String) As Color
            Get
                Return Entry(OptionKind.Color, Name).Value
            End Get
            Set(ByVal value As Color)
                Entry(OptionKind.Color, Name).Value = value
            End Set
        End Property

        Public Function SoundDefault(ByVal Name As String) As String
            Return Entry(OptionKind.Sound, Name).DefaultValue
        End Function

        Public Function KeyDefault(ByVal Name As String) As Keys
            Return Entry(OptionKind.Key, Name).DefaultValue
        End Function

        Public Function ColorDefault(ByVal Name As String) As Color
            Return Entry(OptionKind.Color, Name).DefaultValue
        End Function

        ''' <summary>
        ''' Makes this store hold exactly the options of Other, with their defaults and values.
        ''' </summary>
        Public Sub Copy(ByVal Other As OptionStore)
            Entries.Clear()
            For Each Pair As KeyValuePair(Of String, OptionEntry) In Other.Entries
                Entries.Add(Pair.Key, New OptionEntry With {.Kind = Pair.Value.Kind, .DefaultValue = Pair.Value.DefaultValue, .Value = Pair.Value.Value})
            Next
        End Sub

        Private Shared Function RegistryPath(ByVal AppName As String) As String
            Return "Software\" & AppName & "\Options"
        End Function

        ''' <summary>
        ''' Writes every value under HKEY_CURRENT_USER\Software\AppName\Options.
        ''' </summary>
        Public Sub SaveToRegistry(ByVal AppName As String)
            Using RegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegistryPath(AppName))
                For Each Pair As KeyValuePair(Of String, OptionEntry) In Entries
                    RegKey.SetValue(Pair.Key, ToText(Pair.Value.Kind, Pair.Value.Value))
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Reads back every saved value of an option this store has; the others keep their values.
        ''' </summary>
        Public Sub LoadFromRegistry(ByVal AppName As String)
            Using RegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegistryPath(AppName))
                If RegKey Is Nothing Then Exit Sub
                For Each Pair As KeyValuePair(Of String, OptionEntry) In Entries
                    Dim Saved As Object = RegKey.GetValue(Pair.Key)
                    If Saved IsNot Nothing Then Pair.Value.Value = FromText(Pair.Value.Kind, Saved)
                Next
            End Using
        End Sub

        Private Shared ReadOnly Invariant As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

        ''' <summary>
        ''' The invariant text a value is saved as: times as d.hh:mm:ss, colours as their ARGB,
        ''' enums as numbers.
        ''' </summary>
        Private Shared Function ToText(ByVal Kind As OptionKind, ByVal Value As Object) As String
            Select Case Kind
                Case OptionKind.Time
                    Return CType(Value, TimeSpan).ToString()
                Case OptionKind.Color
                    Return CType(Value, Color).ToArgb().ToString(Invariant)
                Case OptionKind.ClockDirection, OptionKind.DigitType, OptionKind.Key
                    Return Convert.ToInt32(Value).ToString(Invariant)
                Case Else
                    Return Value
            End Select
        End Function

        ''' <summary>
        ''' An enum comes back as its number; the typed properties turn it into the enum.
        ''' </summary>
        Private Shared Function FromText(ByVal Kind As OptionKind, ByVal Text As String) As Object
            Select Case Kind
                Case OptionKind.Time
                    Return TimeSpan.Parse(Text, Invariant)
                Case OptionKind.Color
                    Return Drawing.Color.FromArgb(Integer.Parse(Text, Invariant))
                Case OptionKind.ClockDirection, OptionKind.DigitType, OptionKind.Key
                    Return Integer.Parse(Text, Invariant)
                Case Else
                    Return Text
            End Select
        End Function

    End Class

End Namespace
