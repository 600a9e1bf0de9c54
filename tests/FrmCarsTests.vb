''' <summary>
''' Exercises FrmCars end to end through its named controls only. Each fact calls OpenForm to build
''' a fresh folder holding Cars.txt and car.png, then sets the combo's SelectedIndex or clicks the
''' clear button and checks the combo, label and picture. Because OpenForm changes the process-wide
''' current directory, each form loads from the folder made for it.
''' </summary>
Public Class FrmCarsTests

    ' Writes Cars.txt with CRLF line endings and a 4 x 2 picture car.png into a fresh folder,
    ' makes it the current directory and shows the real form, which reads Cars.txt on Load.
    Private Shared Function OpenForm(ByVal ParamArray lines() As String) As FrmCars
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "Cars.txt"), String.Join(vbCrLf, lines))
        Using picture As New Bitmap(4, 2)
            picture.Save(Path.Combine(folder, "car.png"), Imaging.ImageFormat.Png)
        End Using
        Directory.SetCurrentDirectory(folder)
        Dim frm As New FrmCars
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub StartListsEveryCarInOrder()
        ' The empty middle line must produce no combo item, since only Civic and Focus are
        ' expected.
        Using frm As FrmCars = OpenForm("2021,Honda,Civic,22000-28000,civic.png", "",
                                        "2022,Ford,Focus,20000-26000,focus.png")
            Dim cboCar As ComboBox = frm.Controls("cboCar")
            Assert.Equal(New Object() {"Civic", "Focus"}, cboCar.Items.Cast(Of Object).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingACarShowsItsFactsAndPicture()
        Using frm As FrmCars = OpenForm("2021,Honda,Civic,22000-28000,civic.png", "",
                                        "2022,Ford,Focus,20000-26000,car.png")
            CType(frm.Controls("cboCar"), ComboBox).SelectedIndex = 1
            ' The expected text is built with Format, so the check follows the current culture's
            ' currency format.
            Assert.Equal("2022 Ford Focus" & vbCrLf & Format(20000, "Currency") & " - " & Format(26000, "Currency"),
                         frm.Controls("lblcar").Text)
            Assert.Equal(New Size(4, 2), CType(frm.Controls("picCar"), PictureBox).Image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesComboLabelAndPicture()
        Using frm As FrmCars = OpenForm("2021,Honda,Civic,22000-28000,car.png")
            Dim cboCar As ComboBox = frm.Controls("cboCar")
            cboCar.SelectedIndex = 0
            ' Confirms that selecting a car loaded a picture, so the later Null check shows that
            ' clearing removed it.
            Assert.NotNull(CType(frm.Controls("picCar"), PictureBox).Image)
            CType(frm.Controls("btnClear"), Button).PerformClick()
            Assert.Equal("", cboCar.Text)
            Assert.Equal("", frm.Controls("lblcar").Text)
            Assert.Null(CType(frm.Controls("picCar"), PictureBox).Image)
        End Using
    End Sub

End Class
