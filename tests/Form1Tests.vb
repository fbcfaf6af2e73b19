''' <summary>One test a job of Form1, each driving the form through its own controls.</summary>
Public Class Form1Tests
    ' The default grain: 70 mm long, 16 mm across with a 4 mm core.
    Private Shared ReadOnly GrainVolume As Double = Math.PI * (0.008 ^ 2 - 0.002 ^ 2) * 0.07

    ''' <summary>Checks 比冲 against 总冲 over the grain mass, both shown to one decimal.</summary>
    Private Shared Sub AssertSpecificImpulse(ByVal result As Double(), ByVal density As Double)
        ' GrainVolume is in cubic metres, so a density in kg/m³ gives the mass in kg; at 1800 that
        ' is about 0.02375 kg, and a total impulse of 10 N·s then gives about 421 s.
        Dim mass = density * GrainVolume
        ' Both impulses are shown to one decimal, so the total can be off by 0.05 before dividing
        ' and the result by 0.05 after it; the range takes both roundings.
        Assert.InRange(result(2), (result(1) - 0.05) / mass - 0.05, (result(1) + 0.05) / mass + 0.05)
    End Sub

    ''' <summary>
    ''' Starts the whole program rather than a bare form, so it checks what the entry point shows
    ''' before any calculation.
    ''' </summary>
    <Fact>
    Public Sub StartShowsForm1WithEmptyAxes()
        ' The entry point gets an empty argument array and runs on its own STA thread, since
        ' Windows Forms needs a single-threaded apartment for its message loop.
        Dim program As New Thread(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}))
        program.SetApartmentState(ApartmentState.STA)
        program.IsBackground = True
        program.Start()
        Dim f As Form1 = Nothing
        ' Polls up to 200 times at 100 ms, about 20 seconds, for a visible Form1.
        For i As Integer = 1 To 200
            f = Application.OpenForms.OfType(Of Form1)().FirstOrDefault(Function(o) o.Visible)
            If f IsNot Nothing Then Exit For
            Thread.Sleep(100)
        Next
        Assert.NotNull(f)
        Dim title As String = Nothing, axis, corner As Color
        ' Controls belong to the program's thread, so they are read there through Invoke.
        f.Invoke(Sub()
                     title = f.Text
                     Dim pic = Find(f, "PictureBox1")
                     Dim img = CType(CType(pic, PictureBox).Image, Bitmap)
                     ' The test expects an AliceBlue pixel at (45, 100) and a fully transparent
                     ' pixel near the top right, where nothing is drawn before a run.
                     axis = img.GetPixel(45, 100)
                     corner = img.GetPixel(pic.Width - 60, 60)
                     ' Closing the main form ends its message loop, so the thread can finish
                     ' within the ten-second Join.
                     f.Close()
                 End Sub)
        Assert.True(program.Join(10000))
        Assert.Equal("固体火箭发动机内弹道模拟", title)
        Assert.Equal(Color.AliceBlue.ToArgb(), axis.ToArgb())
        Assert.Equal(0, corner.A)
    End Sub

    <Fact>
    Public Sub ThrustCurveOfEachBuiltInPropellant()
        WithForm(Sub(f)
                     ' The empty image is kept so the test can show that a run assigns a new Image
                     ' object.
                     Dim empty = CType(Find(f, "PictureBox1"), PictureBox).Image
                     Dim kndx = Run(f)
                     Assert.Equal(3, kndx.Length)
                     Assert.True(kndx(0) > 0 AndAlso kndx(1) > 0)
                     AssertSpecificImpulse(kndx, 1800)
                     Dim img = CType(CType(Find(f, "PictureBox1"), PictureBox).Image, Bitmap)
                     Assert.NotSame(empty, img)
                     Dim curve = False
                     ' Scans only the plot area, leaving 50 px at the sides, 35 px at the top and
                     ' 45 px at the bottom, for a green curve pixel.
                     For x As Integer = 50 To img.Width - 50
                         For y As Integer = 35 To img.Height - 45
                             curve = curve OrElse img.GetPixel(x, y).ToArgb() = Color.Green.ToArgb()
                         Next
                     Next
                     Assert.True(curve)
                     Check(f, "RadioButton4")
                     Dim knsu = Run(f)
                     Check(f, "RadioButton5")
                     Dim knsb = Run(f)
                     ' Three different burn times show that each propellant choice reaches the
                     ' calculation.
                     Assert.NotEqual(kndx(0), knsu(0))
                     Assert.NotEqual(kndx(0), knsb(0))
                     Assert.NotEqual(knsu(0), knsb(0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub PressureCurveShowsBurnTimeAndPressuresInPascal()
        WithForm(Sub(f)
                     Dim thrust = Run(f)
                     ' Switching to the pressure curve must keep the same burn time, shown with
                     ' two decimals.
                     Check(f, "RadioButton2")
                     Click(f)
                     Assert.Equal("工作时间:" & thrust(0).ToString("0.00") & "s", Find(f, "Label14").Text)
                     Dim rows = Export(f)
                     ' Each value must exceed 100000, which holds only if pressures are exported
                     ' in Pa and not in MPa.
                     Assert.All(rows, Sub(r) Assert.True(r(1) > 100000.0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub CustomPropellantFollowsItsBands()
        WithForm(Sub(f)
                     Check(f, "RadioButton4")
                     Dim knsu = Run(f)
                     ' Every bound is set to 999, so a single band covers all pressures; with
                     ' these values the custom propellant must match KNSU exactly.
                     SetText(f, "TextBox7", "8.263", "TextBox8", "0.319", "TextBox9", "905", "TextBox22", "1.813",
                             "TextBox10", "999", "TextBox13", "999", "TextBox16", "999", "TextBox19", "999")
                     Check(f, "RadioButton6")
                     Dim custom = Run(f)
                     ' Burn time and total impulse depend only on the burn law, so they must
                     ' match; the specific impulse is checked against the custom density of 1813.
                     Assert.Equal(knsu(0), custom(0))
                     Assert.Equal(knsu(1), custom(1))
                     AssertSpecificImpulse(custom, 1813)
                     ' KNSU's chamber pressure passes 1 MPa, where the second band's faster law takes over.
                     SetText(f, "TextBox10", "1", "TextBox11", "12", "TextBox12", "0.3")
                     Assert.True(Run(f)(0) < knsu(0))
                     ' An empty density, or an empty a of the band that the bound of 1 MPa opens, is refused.
                     For Each box In {"TextBox22", "TextBox11"}
                         ' Each box is restored afterwards, so the next case fails only on its own
                         ' empty field.
                         Dim good = Find(f, box).Text
                         SetText(f, box, "")
                         Assert.Equal("发动机参数有误！", Calculate(f))
                         SetText(f, box, good)
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub MotorOptionsChangeTheResult()
        WithForm(Sub(f)
                     Dim label = Find(f, "Label14")
                     ' The default run's label is kept so each option can be shown to change it.
                     Dim plain = Run(f)
                     Dim twoSegments = label.Text
                     SetText(f, "TextBox23", "1")
                     Click(f)
                     Assert.NotEqual(twoSegments, label.Text)
                     SetText(f, "TextBox23", "2")
                     ' Unchecking CheckBox1 with the segments back at 2 must also change the
                     ' result, so the box reaches the calculation independently.
                     Check(f, "CheckBox1", False)
                     Click(f)
                     Assert.NotEqual(twoSegments, label.Text)
                     Check(f, "CheckBox1")
                     ' One ratio in each range of the exit Mach search. With the exit Mach found, the
                     ' thrust coefficient stays under 0.8 times its ideal limit for gas ratio 1.043,
                     ' about 3.4, against about 1 for the straight nozzle.
                     For Each ratio In {"5", "20", "50"}
                         SetText(f, "TextBox24", ratio)
                         ' The lower bound asks for a gain of more than 0.1 N·s over the straight
                         ' nozzle; the upper bound of 3.5 times stays above the ideal limit given
                         ' in the comment above.
                         Assert.InRange(Run(f)(1), plain(1) + 0.1, plain(1) * 3.5)
                     Next
                     ' With no expansion (ratio 1) and a value of 0.05 in TextBox6, the total
                     ' impulse must fall below the plain run.
                     SetText(f, "TextBox24", "1", "TextBox6", "0.05")
                     Assert.True(Run(f)(1) < plain(1))
                 End Sub)
    End Sub

    <Fact>
    Public Sub InputChecksRejectBadParameters()
        WithForm(Sub(f)
                     Dim label = Find(f, "Label14")
                     Click(f)
                     Dim last = label.Text
                     ' Covers an empty field, a fractional segment count and a ratio below 1; each
                     ' must be refused and leave the last result in Label14.
                     For Each bad In {({"TextBox2", ""}), ({"TextBox23", "2.5"}), ({"TextBox24", "0.5"})}
                         Dim good = Find(f, bad(0)).Text
                         SetText(f, bad)
                         Assert.Equal("发动机参数有误！", Calculate(f))
                         Assert.Equal(last, label.Text)
                         SetText(f, bad(0), good)
                     Next
                     SetText(f, "TextBox3", "abc", "TextBox10", "")
                     Check(f, "RadioButton6")
                     ' Messages are pumped for up to 5 seconds, so the form's handlers can clear
                     ' the bad text before the check.
                     Dim deadline = Date.Now.AddSeconds(5)
                     Do While Find(f, "TextBox3").Text <> "" AndAlso Date.Now < deadline
                         Application.DoEvents()
                         Thread.Sleep(20)
                     Loop
                     Assert.Equal("", Find(f, "TextBox3").Text)
                     ' The emptied bound is refilled with 999, and Label21 shows it in MPa.
                     Assert.Equal("999", Find(f, "TextBox10").Text)
                     Assert.Equal("999 Mpa", Find(f, "Label21").Text)
                     Assert.Equal("请填写<自定义燃料>中的相关参数。", CType(Find(f, "StatusStrip1"), StatusStrip).Items("ToolStripStatusLabel1").Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub CsvExportHoldsTheCurve()
        WithForm(Sub(f)
                     Dim item = MenuItem(f, "输出当前图象数据CSV格式ToolStripMenuItem")
                     ' Before any run, the export menu only reports that no image is drawn.
                     Assert.Equal("还没有绘制图象......", Message(Sub() item.PerformClick()))
                     Dim result = Run(f)
                     Dim rows = Export(f)
                     ' 1001 rows are 1000 steps from time 0 to the burn time, which the label
                     ' shows to two decimals, hence the 0.005 margin.
                     Assert.Equal(1001, rows.Length)
                     Dim times = rows.Select(Function(r) r(0)).ToArray()
                     Dim values = rows.Select(Function(r) r(1)).ToArray()
                     Assert.Equal(0.0, times(0))
                     Assert.InRange(times(1000), result(0) - 0.005, result(0) + 0.005)
                     ' Every fifth thrust sample over a fifth of the steps sums to the total impulse.
                     Assert.InRange(values.Sum() * times(1000) / 1000, result(1) * 0.99, result(1) * 1.01)
                 End Sub)
    End Sub

    <Fact>
    Public Sub HelpItemsOpenTheirMessages()
        WithForm(Sub(f)
                     For Each item In {({"使用需知ToolStripMenuItem", "内孔燃烧"}), ({"药柱总长度ToolStripMenuItem", "总长度"}),
                                       ({"喷管扩张比ToolStripMenuItem", "扩张段"}), ({"喷管侵蚀速度ToolStripMenuItem", "侵蚀速度"})}
                         ' Each help item must open a message that holds its keyword.
                         Assert.Contains(item(1), Message(Sub() MenuItem(f, item(0)).PerformClick()))
                     Next
                 End Sub)
    End Sub
End Class
