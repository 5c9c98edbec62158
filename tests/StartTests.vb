''' <summary>
''' Checks what a fresh start shows: the window title, the six tab captions in order, the version
''' label, the first patch selected and listed as "0: Patch 0", and images on the picture box and on
''' both patch move buttons.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_shows_the_main_window_with_its_tabs_and_images()
        Using driver As New FormDriver()
            Dim form = driver.Form
            Assert.Equal("Pedal Box / Pedal Board Editor 2", form.Text)
            Assert.Equal({"Master Settings", "Rig Control", "Pedals", "Footswitches", "Gig Control", "MIDI Devices"},
                         form.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(page) page.Text).ToArray())
            Assert.Equal("Version 0.8a", form.version_label.Text)
            Assert.Equal(0, form.ListBox_Patchs.SelectedIndex)
            Assert.Equal("0: Patch 0", form.ListBox_Patchs.SelectedItem)
            Assert.NotNull(form.PictureBox1.Image)
            Assert.NotNull(form.Patch_Button_Pup.Image)
            Assert.NotNull(form.Patch_Button_Pdown.Image)
        End Using
    End Sub
End Class
