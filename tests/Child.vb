''' <summary>
''' A run of the program in a process of its own, for the jobs that end it: the program's own Main
''' starts it, its unregistered notice is answered, and it is left through File > Exit ("exit") or
''' by closing its window ("close"). The program's End ends this process with 0; were the window
''' closed without it, Main would return and this process end with 3.
''' </summary>
Module Child

    Function Main(ByVal args() As String) As Integer
        Dim timer As New Windows.Forms.Timer With {.Interval = 200}
        Dim noticed As Boolean = False
        AddHandler timer.Tick, Sub()
                                   Dim window As LoadView.Form1 = LoadView.My.MyProject.Forms.Form1
                                   If noticed AndAlso window.Visible AndAlso Application.OpenForms.Count = 1 Then
                                       timer.Stop()
                                       If args(0) = "exit" Then
                                           window.mnuExit.PerformClick()
                                       Else
                                           window.Close()
                                       End If
                                   End If
                                   For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If form.Text <> "Please Register" Then Continue For
                                       Click(form, "OK")
                                       noticed = True
                                   Next
                               End Sub
        timer.Start()
        LoadView.My.MyApplication.Main(args)
        Return 3
    End Function

End Module
