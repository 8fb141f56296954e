Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' A label above the name of a sound file, with buttons to change it, clear it and ask for
    ''' the default.
    ''' </summary>
    Public Class SoundSelect
        Inherits UserControl

        Private ReadOnly Caption As New Label With {.AutoSize = True}
        ''' <summary>
        ''' A fixed-height box for the file name; AutoEllipsis ends a name too long for
        ''' FileNameWidth with "...".
        ''' </summary>
        Private ReadOnly FileName As New Label With {.Top = 16, .Height = 23, .BorderStyle = BorderStyle.Fixed3D, .TextAlign = ContentAlignment.MiddleLeft, .AutoEllipsis = True}
        Private WithEvents ChangeButton As New Button With {.Top = 16, .Size = New Size(75, 23)}
        ''' <summary>
        ''' All three buttons share the row at Top 16; FileNameWidth sets their Left positions.
        ''' </summary>
        Private WithEvents ClearButton As New Button With {.Top = 16, .Size = New Size(75, 23)}
        Private WithEvents DefaultButton As New Button With {.Top = 16, .Size = New Size(75, 23)}
        ''' <summary>
        ''' "" means no sound; the Sound setter compares against this to decide whether anything
        ''' changed.
        ''' </summary>
        Private m_Sound As String = ""

        ''' <summary>
        ''' Raised when Sound changes, by the buttons or by code.
        ''' </summary>
        Public Event SoundChanged(ByRef sender As SoundSelect, ByVal NewSound As String)
        ''' <summary>
        ''' Raised by the Default button only; the owner then sets Sound to the default.
        ''' </summary>
        Public Event DefaultClicked(ByRef sender As SoundSelect)

        Public Sub New()
            Controls.Add(Caption)
            Controls.Add(FileName)
            Controls.Add(ChangeButton)
            Controls.Add(ClearButton)
            Controls.Add(DefaultButton)
            ' Going through FileNameWidth also places the buttons: 100 puts them at Left 103, 181
            ' and 259.
            FileNameWidth = 100
        End Sub

        Public Property SoundLabel As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal value As String)
                Caption.Text = value
            End Set
        End Property

        Public Property ChangeButtonText As String
            Get
                Return ChangeButton.Text
            End Get
            Set(ByVal value As String)
                ChangeButton.Text = value
            End Set
        End Property

        Public Property ClearButtonText As String
            Get
                Return ClearButton.Text
            End Get
            Set(ByVal value As String)
                ClearButton.Text = value
            End Set
        End Property

        Public Property DefaultButtonText As String
            Get
                Return DefaultButton.Text
            End Get
            Set(ByVal value As String)
                DefaultButton.Text = value
            End Set
        End Property

        Public Property FileNameWidth As Long
            Get
                Return FileName.Width
            End Get
            Set(ByVal value As Long)
                FileName.Width = value
                ' Each 75-wide button follows the one before with a 3-pixel gap: 3, then 3 + 75 +
                ' 3 = 81, then 81 + 75 + 3 = 159.
                ChangeButton.Left = value + 3
                ClearButton.Left = value + 81
                DefaultButton.Left = value + 159
            End Set
        End Property

        ''' <summary>
        ''' The path of the sound file, "" for none (Nothing counts as ""). Only the file name is
        ''' shown.
        ''' </summary>
        Public Property Sound As String
            Get
                Return m_Sound
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                ' The same path again, Nothing turned into "" included, raises no SoundChanged.
                If value = m_Sound Then Exit Property
                m_Sound = value
                ' Only the last part of the path is shown, e.g. C:\Sounds\ring.wav shows as
                ' "ring.wav"; "" shows an empty box.
                FileName.Text = IO.Path.GetFileName(value)
                ' Raised with the full path, not the shown name.
                RaiseEvent SoundChanged(Me, value)
            End Set
        End Property

        Private Sub ChangeButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChangeButton.Click
            ' Only .wav files are offered; Cancel leaves Sound unchanged.
            Using Dialog As New OpenFileDialog With {.Filter = "Sound files (*.wav)|*.wav"}
                If Dialog.ShowDialog(Me) = DialogResult.OK Then Sound = Dialog.FileName
            End Using
        End Sub

        Private Sub ClearButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearButton.Click
            ' Goes through the setter, so SoundChanged is raised unless Sound was already "".
            Sound = ""
        End Sub

        Private Sub DefaultButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DefaultButton.Click
            ' The control does not hold the default itself. The owner answers by setting Sound,
            ' which raises SoundChanged only if the default differs from the current path.
            RaiseEvent DefaultClicked(Me)
        End Sub

    End Class

End Namespace
