''' <summary>
''' Drives Form1 as a user does: on a thread of its own with a message loop, through its controls
''' found by name, answering the dialogs that a click opens.
''' </summary>
Module Ui
    ''' <summary>Creates and shows Form1 on an STA thread, runs body on it and closes the form.</summary>
    Sub WithForm(ByVal body As Action(Of Form1))
        Dim failure As Exception = Nothing
        Dim th As New Thread(Sub()
                                 Dim f As New Form1
                                 Try
                                     f.Show()
                                     body(f)
                                 Catch ex As Exception
                                     failure = ex
                                 Finally
                                     f.Dispose()
                                 End Try
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
        Assert.True(th.Join(120000), "Form1 did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Function Find(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    Function MenuItem(ByVal f As Form, ByVal name As String) As ToolStripItem
        Dim menus = CType(Find(f, "MenuStrip1"), MenuStrip).Items.Cast(Of ToolStripMenuItem)()
        Return menus.Concat(menus.SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripMenuItem)())).First(Function(m) m.Name = name)
    End Function

    Sub SetText(ByVal f As Form, ByVal ParamArray pairs() As String)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            Find(f, pairs(i)).Text = pairs(i + 1)
        Next
    End Sub

    Sub Check(ByVal f As Form, ByVal name As String, Optional ByVal value As Boolean = True)
        CType(Find(f, name), Object).Checked = value
    End Sub

    ''' <summary>Clicks 计算内弹道 and returns the message that it shows, or Nothing.</summary>
    Function Calculate(ByVal f As Form) As String
        Return Message(Sub() CType(Find(f, "Button1"), Button).PerformClick())
    End Function

    ''' <summary>Clicks 计算内弹道, failing if it shows a message.</summary>
    Sub Click(ByVal f As Form)
        Assert.Null(Calculate(f))
    End Sub

    ''' <summary>Clicks 计算内弹道 and returns the numbers in Label14: burn time, total and specific impulse.</summary>
    Function Run(ByVal f As Form) As Double()
        Click(f)
        Return Numbers(Find(f, "Label14").Text)
    End Function

    Function Numbers(ByVal label As String) As Double()
        Return (From m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(label, "[\d.]+") Select Double.Parse(m.Value, Globalization.CultureInfo.InvariantCulture)).ToArray()
    End Function

    ''' <summary>Runs click while a timer hands the first modal form that opens to answer, which must close it.</summary>
    Sub Answer(ByVal click As Action, ByVal answer As Action(Of Form))
        Dim tm As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each o As Form In Application.OpenForms
                                    If o.Modal Then
                                        tm.Stop()
                                        Try
                                            answer(o)
                                        Finally
                                            If o.Visible Then o.Close()
                                        End Try
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
        click()
        tm.Dispose()
    End Sub

    ''' <summary>Returns the text of the message box that click opens, or Nothing if another dialog opened.</summary>
    Function Message(ByVal click As Action) As String
        Dim text As String = Nothing
        Answer(click, Sub(d)
                          Dim field = d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                          If field IsNot Nothing Then text = field.GetValue(d)
                      End Sub)
        Return text
    End Function

    ''' <summary>Exports the curve into a new file through the save dialog and returns its rows of time and value.</summary>
    Function Export(ByVal f As Form) As Double()()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
        Answer(Sub() MenuItem(f, "输出当前图象数据CSV格式ToolStripMenuItem").PerformClick(),
               Sub(d)
                   For Each c As Control In d.Controls
                       If c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then c.Text = path
                   Next
                   For Each c As Control In d.Controls
                       If c.Text = "Save" Then CType(c, Button).PerformClick()
                   Next
               End Sub)
        If Not IO.File.Exists(path) Then Return Nothing
        Dim rows = IO.File.ReadAllLines(path).Select(Function(r) r.Split(","c).Select(AddressOf Double.Parse).ToArray()).ToArray()
        IO.File.Delete(path)
        Return rows
    End Function
End Module
