''' <summary>
''' Starts the application with My.Application.Run and, once Form1 is shown, records the
''' application's main form and how many bitmap-holding picture boxes its first control contains,
''' then closes the form. It then asserts that Form1 was the main form, that there were seven
''' pictures, and that SettingsSaving fired.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub RunShowsForm1WithThePicturesAndSavesSettingsOnExit()
        Dim form = My.Forms.Form1, mainForm As Form = Nothing, pictures = 0, saved = False
        AddHandler My.Settings.SettingsSaving, Sub() saved = True
        AddHandler form.Shown, Sub()
                                   mainForm = My.Application.ApplicationContext.MainForm
                                   pictures = form.Controls(0).Controls.OfType(Of PictureBox)().Count(Function(p) TypeOf p.Image Is System.Drawing.Bitmap)
                                   form.Close()
                               End Sub

        My.Application.Run({})

        Assert.Same(form, mainForm)
        Assert.Equal(7, pictures)
        Assert.True(saved)
    End Sub
End Class
