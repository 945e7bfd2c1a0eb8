' StatusBarChild: a control (such as a progress bar) kept inside a status bar (shared own class,
' home 005; linked by 001). Resize lays the child out again at the right-hand end of its status
' bar, over the full height, after the form has changed size.
Public Class StatusBarChild

    Private ReadOnly m_StatusBar As Control
    Private ReadOnly m_Child As Control
    Private ReadOnly m_Width As Integer

    Public Sub New(ByVal statusBar As Control, ByVal child As Control, Optional ByVal width As Integer = 150)
        m_StatusBar = statusBar
        m_Child = child
        m_Width = width
        If child.Parent IsNot statusBar Then statusBar.Controls.Add(child)
        Resize()
    End Sub

    Public ReadOnly Property Child() As Control
        Get
            Return m_Child
        End Get
    End Property

    Public Sub Resize()
        Dim w As Integer = Math.Min(m_Width, m_StatusBar.ClientSize.Width)
        m_Child.SetBounds(m_StatusBar.ClientSize.Width - w, 2, w, Math.Max(0, m_StatusBar.ClientSize.Height - 4))
        m_Child.BringToFront()
    End Sub

End Class
