Namespace Global.GALRARIX.Common
    ''' <summary>
    ''' Saves and restores a window's place, size and state in the registry, under
    ''' HKEY_CURRENT_USER\Software\AppName\WindowName, and switches it to and from full screen.
    ''' </summary>
    Public Class WindowState

        Private m_Key As String
        Private m_Window As Form
        Private m_FullScreen As Boolean
        Private m_OldBorder As FormBorderStyle
        Private m_OldState As FormWindowState
        Private m_OldBounds As Rectangle

        Public Sub New(ByVal AppName As String, ByVal WindowName As String, ByVal Window As Form)
            m_Key = "Software\" & AppName & "\" & WindowName
            m_Window = Window
        End Sub

        ''' <summary>
        ''' Puts back what Save wrote; if nothing was saved yet, the window stays as it is.
        ''' </summary>
        Public Sub Load()
            Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(m_Key)
                If Key Is Nothing Then Exit Sub
                m_Window.Bounds = New Rectangle(CInt(Key.GetValue("Left")), CInt(Key.GetValue("Top")), CInt(Key.GetValue("Width")), CInt(Key.GetValue("Height")))
                If CBool(Key.GetValue("Maximized")) Then m_Window.WindowState = FormWindowState.Maximized
            End Using
        End Sub

        ''' <summary>
        ''' Writes the normal bounds (those the window returns to from maximized or full screen)
        ''' and whether it is maximized.
        ''' </summary>
        Public Sub Save()
            Dim Area As Rectangle = NormalBounds()
            Dim State As FormWindowState = m_Window.WindowState
            If m_FullScreen Then
                Area = m_OldBounds
                State = m_OldState
            End If
            Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(m_Key)
                Key.SetValue("Left", Area.Left)
                Key.SetValue("Top", Area.Top)
                Key.SetValue("Width", Area.Width)
                Key.SetValue("Height", Area.Height)
                Key.SetValue("Maximized", If(State = FormWindowState.Maximized, 1, 0))
            End Using
        End Sub

        ''' <summary>
        ''' Full screen is no border and the bounds of the screen the window is on; switching back
        ''' puts back the border, the normal bounds and the state.
        ''' </summary>
        Public Sub FlipFullScreen()
            If m_FullScreen Then
                m_Window.FormBorderStyle = m_OldBorder
                m_Window.Bounds = m_OldBounds
                m_Window.WindowState = m_OldState
            Else
                Dim Area As Rectangle = Screen.FromControl(m_Window).Bounds
                m_OldBorder = m_Window.FormBorderStyle
                m_OldState = m_Window.WindowState
                m_OldBounds = NormalBounds()
                m_Window.WindowState = FormWindowState.Normal
                m_Window.FormBorderStyle = FormBorderStyle.None
                m_Window.Bounds = Area
            End If
            m_FullScreen = Not m_FullScreen
        End Sub

        Private Function NormalBounds() As Rectangle
            If m_Window.WindowState = FormWindowState.Normal Then Return m_Window.Bounds
            Return m_Window.RestoreBounds
        End Function

    End Class
End Namespace
