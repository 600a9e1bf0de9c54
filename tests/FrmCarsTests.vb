Public Class FrmCarsTests

    ' Writes Cars.txt with CRLF line endings into a fresh folder, makes it the current
    ' directory and shows the real form, which reads the file in its Load handler.
    Private Shared Function OpenForm(ByVal ParamArray lines() As String) As FrmCars
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "Cars.txt"), String.Join(vbCrLf, lines))
        Directory.SetCurrentDirectory(folder)
        Dim frm As New FrmCars
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub StartListsEveryCarInOrder()
        Using frm As FrmCars = OpenForm("2021,Honda,Civic,22000-28000,civic.png", "",
                                        "2022,Ford,Focus,20000-26000,focus.png")
            Dim cboCar As ComboBox = frm.Controls("cboCar")
            Assert.Equal(New Object() {"Civic", "Focus"}, cboCar.Items.Cast(Of Object).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesComboLabelAndPicture()
        Using frm As FrmCars = OpenForm("2021,Honda,Civic,22000-28000,civic.png")
            Dim cboCar As ComboBox = frm.Controls("cboCar")
            cboCar.SelectedIndex = 0
            CType(frm.Controls("btnClear"), Button).PerformClick()
            Assert.Equal("", cboCar.Text)
            Assert.Equal("", frm.Controls("lblcar").Text)
            Assert.Null(CType(frm.Controls("picCar"), PictureBox).Image)
        End Using
    End Sub

End Class
