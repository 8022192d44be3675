''' <summary>
''' The start, choosing a model, Connector View, and the rules of list.txt that they rest on.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartFillsTheSortedModelsAndShowsTheFirst()
        ' The lines are passed out of order, with N2 first, so the assertions below show that the
        ' combo box sorts the models rather than keeping file order.
        Using Main As Form1 = StartWith("N2;2;-;47/100", "M1;1;-;220/560")
            Assert.Equal("Universal Fbus Cable Finder", Main.Text)
            Assert.Equal({"M1", "N2"}, Main.Combo_Modelos.Items.Cast(Of String)())
            Assert.Equal("M1", Main.Combo_Modelos.Text)
            ' Text_Cable shows the second field of the first sorted line, "M1;1;-;220/560", which
            ' is "1".
            Assert.Equal("1", Main.Text_Cable.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAModelShowsItsCableValuesPinsAndPhoto()
        WritePhoto("P3", 40, 30)
        Using Main As Form1 = StartWith("P3;3;-;330/680", "A8;8;-;4K7")
            ' After sorting, A8 is at index 0, so index 1 selects P3.
            Main.Combo_Modelos.SelectedIndex = 1
            ' "P3;3;-;330/680" gives cable 3, and the last field splits at "/" into UFS 330 and MT
            ' 680.
            Assert.Equal({"3", "Cable n.º 3", "330", "680"}, {Main.Text_Cable.Text, Main.PhotoNumeroCabo.Text, Main.Text_UFS.Text, Main.Text_MT.Text})
            Assert.Equal({"Pin 4= GND", "Pin 10= VBUS/USB Power"}, {Main.Pin1.Text, Main.Pin7.Text})
            Assert.Equal(New Size(160, 160), Main.PictureBox_FotosFichas.Image.Size)
            Assert.Equal(New Size(158, 95), Main.PictureBoxCableSchematic.Image.Size)
            ' The photo shown is images\P3.jpg, written above at 40 x 30, so the file is found by
            ' the model's name.
            Assert.Equal(New Size(40, 30), Main.PhoneImage.Image.Size)

            ' A model without a photo shows noimage.jpg.
            Main.Combo_Modelos.SelectedIndex = 0
            ' A8 uses cable 8, where Pin 7 has an empty caption, and no images\A8.jpg exists.
            Assert.Equal({"Pin 4= VPP", ""}, {Main.Pin1.Text, Main.Pin7.Text})
            Using NoImage As Image = Image.FromFile(Path.Combine(Application.StartupPath, "images", "noimage.jpg"))
                Assert.Equal(NoImage.Size, Main.PhoneImage.Image.Size)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ConnectorViewSwitchesThePinoutPictureAndCaption()
        Using Main As Form1 = StartWith("M1;1;-;220/560")
            ' The image is cleared first, so NotNull can only pass if ticking the view loaded a
            ' picture again.
            Main.PictureBoxCableSchematic.Image = Nothing
            Main.BottomView.Checked = True
            Assert.Equal("Connector Pinout(Bottom View)", Main.Label6.Text)
            Assert.NotNull(Main.PictureBoxCableSchematic.Image)

            Main.PictureBoxCableSchematic.Image = Nothing
            Main.TopView.Checked = True
            Assert.Equal("Connector Pinout(Top View)", Main.Label6.Text)
            Assert.NotNull(Main.PictureBoxCableSchematic.Image)
        End Using
    End Sub

    ' Lines under 5 characters are skipped; a value without "/", or with it first, is UFS alone, and
    ' N/A when 2 characters or fewer.
    <Fact>
    Public Sub ListLinesAreFilteredSortedAndSplitIntoResistorValues()
        ' "" and "abcd" are under 5 characters and are dropped. "Q;1;2" has no fourth field, so it
        ' gets N/A twice. "22" is 2 characters, so it is N/A. "4K7" has no "/", so it is UFS
        ' alone. "/100" starts with "/", so it stays whole as UFS.
        Using Main As Form1 = StartWith("Z9;3;-;/100", "", "abcd", "M1;4;-;4K7", "Q;1;2", "A5;8;-;22", "C3;2;-;330/680")
            Dim Expected()() As String = {
                ({"A5", "8", "N/A", "N/A"}), ({"C3", "2", "330", "680"}), ({"M1", "4", "4K7", "N/A"}),
                ({"Q", "1", "N/A", "N/A"}), ({"Z9", "3", "/100", "N/A"})}
            ' Seven lines minus the two short ones leaves five models.
            Assert.Equal(Expected.Length, Main.Combo_Modelos.Items.Count)
            For i As Integer = 0 To Expected.Length - 1
                Main.Combo_Modelos.SelectedIndex = i
                Assert.Equal(Expected(i), {Main.Combo_Modelos.Text, Main.Text_Cable.Text, Main.Text_UFS.Text, Main.Text_MT.Text})
            Next
        End Using
    End Sub
End Class
