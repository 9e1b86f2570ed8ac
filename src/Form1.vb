''' <summary>
''' Builds a form whose only child is a panel filling the whole form, and adds one auto-sized
''' picture box to that panel for each of seven resource images, in the listed order.
''' </summary>
Public Class Form1
    Inherits Form

    Public Sub New()
        Dim pictures As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        For Each picture In {My.Resources.about, My.Resources.IE_icon, My.Resources.image, My.Resources.newimage3, My.Resources.Office_icon, My.Resources.System_Windows_icon, My.Resources.trash}
            pictures.Controls.Add(New PictureBox With {.Image = picture, .SizeMode = PictureBoxSizeMode.AutoSize})
        Next
        Controls.Add(pictures)
    End Sub
End Class
