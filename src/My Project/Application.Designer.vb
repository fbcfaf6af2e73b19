Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.固体火箭发动机内弹道模拟.Form1
        End Sub
    End Class
End Namespace
