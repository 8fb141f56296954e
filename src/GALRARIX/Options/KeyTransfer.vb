Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' Keeps KeySelect controls and the key options of a store in step: a load shows option
    ''' Prefix &amp; OptionName in each registered control, and a key picked in one is stored
    ''' under the prefix of the last load.
    ''' </summary>
    Public Class KeyTransfer

        Private ReadOnly Store As OptionStore
        Private ReadOnly OptionNames As New Dictionary(Of KeySelect, String)
        Private Prefix As String = ""

        Public Sub New(ByVal Store As OptionStore)
            Me.Store = Store
        End Sub

        Public Sub AddKeySelect(ByVal Control As KeySelect, ByVal OptionName As String)
            OptionNames.Add(Control, OptionName)
            AddHandler Control.KeyCodeChanged, AddressOf Control_KeyCodeChanged
        End Sub

        Public Sub LoadFromStore(ByVal Prefix As String)
            Me.Prefix = Prefix
            For Each Pair As KeyValuePair(Of KeySelect, String) In OptionNames
                Pair.Key.KeyCode = Store.Key(Prefix & Pair.Value)
            Next
        End Sub

        Public Sub LoadFromDefaults(ByVal Prefix As String)
            Me.Prefix = Prefix
            For Each Pair As KeyValuePair(Of KeySelect, String) In OptionNames
                Store.Key(Prefix & Pair.Value) = Store.KeyDefault(Prefix & Pair.Value)
                Pair.Key.KeyCode = Store.Key(Prefix & Pair.Value)
            Next
        End Sub

        Private Sub Control_KeyCodeChanged(ByVal sender As Object, ByVal e As EventArgs)
            Store.Key(Prefix & OptionNames(sender)) = DirectCast(sender, KeySelect).KeyCode
        End Sub

    End Class

End Namespace
