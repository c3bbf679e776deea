''' <summary>
''' Builds a form filled edge to edge by a Steering control and runs it as the application's message
''' loop.
''' </summary>
Module Program

    Sub Main()
        Dim form As New System.Windows.Forms.Form
        Dim steering As New workplanNav.Steering
        steering.Dock = System.Windows.Forms.DockStyle.Fill
        form.Controls.Add(steering)
        System.Windows.Forms.Application.Run(form)
    End Sub

End Module
