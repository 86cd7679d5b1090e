Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ftTeachVB2005.ftTeachMain
        End Sub
    End Class
End Namespace
