Namespace Global.GALRARIX.Options

    ''' <summary>
    ''' A label above a preview of a picture file, with buttons to change and clear it.
    ''' </summary>
    Public Class PictureSelect
        Inherits UserControl

        ''' <summary>
        ''' The auto-sized caption sits at the top; the preview and Change button start below it at
        ''' Top 16.
        ''' </summary>
        Private ReadOnly Caption As New Label With {.AutoSize = True}
        Private ReadOnly Preview As New PictureBox With {.Top = 16, .BorderStyle = BorderStyle.FixedSingle, .SizeMode = PictureBoxSizeMode.Zoom}
        Private WithEvents ChangeButton As New Button With {.Top = 16, .Size = New Size(60, 23)}
        ''' <summary>
        ''' The Clear button sits under the Change button: 16 + 23 height + 6 gap = 45.
        ''' </summary>
        Private WithEvents ClearButton As New Button With {.Top = 45, .Size = New Size(60, 23)}
        ''' <summary>
        ''' "" means no picture; the Picture setter compares against this to decide whether anything
        ''' changed.
        ''' </summary>
        Private m_Picture As String = ""

        ''' <summary>
        ''' Raised when Picture changes, by the user or by code.
        ''' </summary>
        Public Event PictureChanged(ByRef sender As PictureSelect, ByVal NewPicture As String)

        Public Sub New()
            Controls.Add(Caption)
            Controls.Add(Preview)
            Controls.Add(ChangeButton)
            Controls.Add(ClearButton)
            ' Going through PictureSize also places the buttons: a 100-wide preview puts them at
            ' Left 103.
            PictureSize = New Size(100, 100)
        End Sub

        Public Property PictureLabel As String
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

        Public Property PictureSize As Size
            Get
                Return Preview.Size
            End Get
            Set(ByVal value As Size)
                Preview.Size = value
                ' Both buttons sit 3 pixels right of the preview, so resizing the preview moves
                ' them with it.
                ChangeButton.Left = value.Width + 3
                ClearButton.Left = value.Width + 3
            End Set
        End Property

        ''' <summary>
        ''' The path of the picture file, "" for none (Nothing counts as "").
        ''' </summary>
        Public Property Picture As String
            Get
                Return m_Picture
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                ' The same path again, Nothing turned into "" included, neither reloads the image
                ' nor raises PictureChanged.
                If value = m_Picture Then Exit Property
                m_Picture = value
                ' The old preview image was made by this setter and is disposed before it is
                ' replaced.
                If Preview.Image IsNot Nothing Then Preview.Image.Dispose()
                Preview.Image = Nothing
                ' A copy of the file's image, so the file is not kept locked.
                If IO.File.Exists(value) Then
                    Using FileImage As Image = Image.FromFile(value)
                        Preview.Image = New Bitmap(FileImage)
                    End Using
                End If
                ' Raised after the preview is updated, whether or not the file was found.
                RaiseEvent PictureChanged(Me, value)
            End Set
        End Property

        Private Sub ChangeButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChangeButton.Click
            ' The filter lists only these image extensions in the dialog.
            Using Dialog As New OpenFileDialog With {.Filter = "Image files|*.bmp;*.gif;*.jpg;*.jpeg;*.png"}
                ' Cancel leaves Picture as it was.
                If Dialog.ShowDialog(Me) = DialogResult.OK Then Picture = Dialog.FileName
            End Using
        End Sub

        Private Sub ClearButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearButton.Click
            ' Goes through the setter, so the preview is cleared and PictureChanged raised, unless
            ' Picture was already "".
            Picture = ""
        End Sub

    End Class

End Namespace
