Public Class FrmCars

    ''' <summary>
    ''' Parallel arrays: index i in each one holds the fields of line i of Cars.txt.
    ''' </summary>
    Dim carYear() As String
    Dim carManuf() As String
    Dim carName() As String
    Dim MSRP_low() As Integer
    Dim MSRP_high() As Integer
    Dim carFileName() As String

    Private Sub FrmCars_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Read Car info from text file to arrays
        'Assumes format "year,manuf,name,MSRP_low-MSRP_high,file"

        Dim str As String
        Dim arrCars() As String
        Dim carData() As String
        Dim MSRP_range() As String

        Try
            Dim fileRdr As New System.IO.StreamReader(System.IO.Directory.GetCurrentDirectory & "\Cars.txt")
            str = fileRdr.ReadToEnd()
            fileRdr.Close()
        Catch Ex As Exception
            MsgBox("Probelm reading file.")
            Exit Sub
        End Try

        arrCars = str.Split(vbCrLf)

        ReDim carYear(arrCars.Length - 1)
        ReDim carManuf(arrCars.Length - 1)
        ReDim carName(arrCars.Length - 1)
        ReDim MSRP_low(arrCars.Length - 1)
        ReDim MSRP_high(arrCars.Length - 1)
        ReDim carFileName(arrCars.Length - 1)

        Dim i As Integer

        For i = 0 To arrCars.Length - 1

            ' Trim also removes the line feed left at the start of each line, because Split uses
            ' only the first character of vbCrLf.
            arrCars(i) = arrCars(i).Trim
            ' A blank line leaves empty slots but keeps every array aligned with arrCars.
            If arrCars(i) = "" Then Continue For
            carData = arrCars(i).Split(",")
            carYear(i) = carData(0)
            carManuf(i) = carData(1)
            carName(i) = carData(2)

            MSRP_range = carData(3).Split("-")
            MSRP_low(i) = MSRP_range(0)
            MSRP_high(i) = MSRP_range(1)

            carFileName(i) = carData(4)

            'Add car model
            cboCar.Items.Add(carName(i))

        Next

    End Sub


    Private Sub cboCar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCar.SelectedIndexChanged

        'Show the car details and place the car image in the picture box

        Dim idx As Integer
        Try
            ' Blank lines add no item to cboCar, so the chosen item is the SelectedIndex-th car read;
            ' this keeps cars with the same name apart. An error is reported below.
            idx = Enumerable.Range(0, carName.Length).Where(Function(i) carName(i) IsNot Nothing).ElementAt(cboCar.SelectedIndex)

            lblcar.Text = carYear(idx) & " " & carManuf(idx) & " " & carName(idx) & vbCrLf
            lblcar.Text = lblcar.Text & Format(MSRP_low(idx), "Currency") & " - " & Format(MSRP_high(idx), "Currency")

            picCar.Image = Image.FromFile(System.IO.Path.Combine(System.IO.Directory.GetCurrentDirectory, carFileName(idx)))
        Catch ex As Exception
            picCar.Image = Nothing
            MsgBox("Problem showing car.")
        End Try

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        cboCar.Text = ""
        lblcar.Text = ""
        picCar.Image = Nothing
    End Sub

End Class
