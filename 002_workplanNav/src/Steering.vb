Partial Public Class Steering

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Sub fillListbox()
        Dim index As Integer = tabNavigator.SelectedIndex
        Dim pageText As String = tabNavigator.TabPages(index).Text
        ' Each call adds another unchecked entry, even a repeated title.
        clbTasks.Items.Add(pageText, False)
    End Sub

    Private Sub tabNavigator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabNavigator.SelectedIndexChanged
        fillListbox()
    End Sub

End Class
