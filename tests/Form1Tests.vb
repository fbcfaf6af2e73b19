''' <summary>One test a job of Form1.</summary>
Public Class Form1Tests
    <Fact>
    Public Sub StartShowsForm1WithEmptyAxes()
        Dim program As New Thread(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}))
        program.SetApartmentState(ApartmentState.STA)
        program.IsBackground = True
        program.Start()
        Dim f As Form1 = Nothing
        For i As Integer = 1 To 200
            f = Application.OpenForms.OfType(Of Form1)().FirstOrDefault(Function(o) o.Visible)
            If f IsNot Nothing Then Exit For
            Thread.Sleep(100)
        Next
        Assert.NotNull(f)
        Dim title As String = Nothing, axis, corner As Color
        f.Invoke(Sub()
                     title = f.Text
                     Dim pic = f.Controls.Find("PictureBox1", True)(0)
                     Dim img = CType(CType(pic, PictureBox).Image, Bitmap)
                     axis = img.GetPixel(45, 100)
                     corner = img.GetPixel(pic.Width - 60, 60)
                     f.Close()
                 End Sub)
        Assert.True(program.Join(10000))
        Assert.Equal("固体火箭发动机内弹道模拟", title)
        Assert.Equal(Color.AliceBlue.ToArgb(), axis.ToArgb())
        Assert.Equal(0, corner.A)
    End Sub
End Class
