Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' Keeps a set of KeySelect controls and the key options of a store in step.
    ''' </summary>
    Public Class KeyTransfer

        Private ReadOnly Store As OptionStore
        Private ReadOnly OptionNames As New Dictionary(Of KeySelect, String)
        ''' <summary>
        ''' The prefix of the last load, under which a key picked in a control is stored.
        ''' </summary>
        Private Prefix As String = ""

        Public Sub New(ByVal Store As OptionStore)
            Me.Store = Store
        End Sub

        ''' <summary>
        ''' Registers a control for the option Prefix &amp; OptionName; a key picked in it is
        ''' written to the store from then on.
        ''' </summary>
        Public Sub AddKeySelect(ByVal Control As KeySelect, ByVal OptionName As String)
            OptionNames.Add(Control, OptionName)
            AddHandler Control.KeyCodeChanged, AddressOf Control_KeyCodeChanged
        End Sub

        ''' <summary>
        ''' Shows the stored key in every registered control.
        ''' </summary>
        Public Sub LoadFromStore(ByVal Prefix As String)
            Me.Prefix = Prefix
            For Each Pair As KeyValuePair(Of KeySelect, String) In OptionNames
                Pair.Key.KeyCode = Store.Key(Prefix & Pair.Value)
            Next
        End Sub

        ''' <summary>
        ''' Sets every registered control and its option back to the default key.
        ''' </summary>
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
