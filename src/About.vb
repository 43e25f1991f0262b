''' <summary>
''' Shows the product name and version centred above a bottom-docked OK button, in a fixed-size
''' dialog centred on its parent.
''' </summary>
Public Class About
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Public Sub New()
        Dim Title As New Label With {.Text = Application.ProductName & " " & Application.ProductVersion,
                                     .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Dim OK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
        Controls.Add(Title)
        Controls.Add(OK)
        ' Pressing Enter clicks OK, whose DialogResult closes the form when it is shown with
        ' ShowDialog.
        AcceptButton = OK
        ClientSize = New Size(300, 120)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Text = "About"
    End Sub
End Class
