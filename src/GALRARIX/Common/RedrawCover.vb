Namespace Global.GALRARIX.Common
    ''' <summary>
    ''' Holds back a form's layout while its controls are moved, and draws the form once when the
    ''' last Uncover matches the first Cover.
    ''' </summary>
    Public Class RedrawCover

        Private m_Window As Form
        Private m_Depth As Integer

        Public Sub New(ByVal Window As Form)
            m_Window = Window
        End Sub

        Public Sub Cover()
            m_Depth += 1
            m_Window.SuspendLayout()
        End Sub

        Public Sub Uncover()
            m_Depth -= 1
            m_Window.ResumeLayout()
            If m_Depth = 0 Then
                m_Window.Invalidate(True)
                m_Window.Update()
            End If
        End Sub

    End Class
End Namespace
