Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' Keeps a set of ColorSelect controls and the colour options of a store in step.
    ''' </summary>
    Public Class ColorTransfer

        Private ReadOnly Store As OptionStore
        Private ReadOnly OptionNames As New Dictionary(Of ColorSelect, String)
        ''' <summary>
        ''' The prefix of the last load, under which a colour picked in a control is stored.
        ''' </summary>
        Private Prefix As String = ""

        Public Sub New(ByVal Store As OptionStore)
            Me.Store = Store
        End Sub

        ''' <summary>
        ''' Registers a control for the option Prefix &amp; OptionName; a colour picked in it is
        ''' written to the store from then on.
        ''' </summary>
        Public Sub AddColorSelect(ByVal Control As ColorSelect, ByVal OptionName As String)
            OptionNames.Add(Control, OptionName)
            AddHandler Control.SelectedColorChanged, AddressOf Control_SelectedColorChanged
        End Sub

        ''' <summary>
        ''' Shows the stored colour in every registered control.
        ''' </summary>
        Public Sub LoadFromStore(ByVal Prefix As String)
            Me.Prefix = Prefix
            For Each Pair As KeyValuePair(Of ColorSelect, String) In OptionNames
                Pair.Key.SelectedColor = Store.Color(Prefix & Pair.Value)
            Next
        End Sub

        ''' <summary>
        ''' Sets every registered control and its option back to the default colour.
        ''' </summary>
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
