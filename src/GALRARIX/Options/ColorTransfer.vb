Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' Keeps ColorSelect controls and the colour options of a store in step: a load shows option
    ''' Prefix &amp; OptionName in each registered control, and a colour picked in one is stored
    ''' under the prefix of the last load.
    ''' </summary>
    Public Class ColorTransfer

        Private ReadOnly Store As OptionStore
        Private ReadOnly OptionNames As New Dictionary(Of ColorSelect, String)
        Private Prefix As String = ""

        Public Sub New(ByVal Store As OptionStore)
            Me.Store = Store
        End Sub

        Public Sub AddColorSelect(ByVal Control As ColorSelect, ByVal OptionName As String)
            OptionNames.Add(Control, OptionName)
            AddHandler Control.SelectedColorChanged, AddressOf Control_SelectedColorChanged
        End Sub

        Public Sub LoadFromStore(ByVal Prefix As String)
            Me.Prefix = Prefix
            For Each Pair As KeyValuePair(Of ColorSelect, String) In OptionNames
                Pair.Key.SelectedColor = Store.Color(Prefix & Pair.Value)
            Next
        End Sub

        Public Sub LoadFromDefaults(ByVal Prefix As String)
            Me.Prefix = Prefix
            For Each Pair As KeyValuePair(Of ColorSelect, String) In OptionNames
                Store.Color(Prefix & Pair.Value) = Store.ColorDefault(Prefix & Pair.Value)
                Pair.Key.SelectedColor = Store.Color(Prefix & Pair.Value)
            Next
        End Sub

        Private Sub Control_SelectedColorChanged(ByVal sender As Object, ByVal e As EventArgs)
            Store.Color(Prefix & OptionNames(sender)) = DirectCast(sender, ColorSelect).SelectedColor
        End Sub

    End Class

End Namespace
