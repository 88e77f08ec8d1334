Namespace Controls
    ''' <summary>
    ''' Holds MultiPanePage pages in its Controls. Only the selected page is shown, and it fills the
    ''' control.
    ''' </summary>
    Public Class MultiPaneControl
        Inherits Control

        Private _SelectedPage As MultiPanePage

        Public Property SelectedPage() As MultiPanePage
            Get
                Return _SelectedPage
            End Get
            Set(ByVal value As MultiPanePage)
                _SelectedPage = value
                For Each page As Control In Controls
                    page.Visible = page Is value
                Next
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            e.Control.Dock = DockStyle.Fill
            e.Control.Visible = e.Control Is _SelectedPage
        End Sub
    End Class

    ''' <summary>
    ''' One page of controls inside a MultiPaneControl.
    ''' </summary>
    Public Class MultiPanePage
        Inherits Panel
    End Class
End Namespace
