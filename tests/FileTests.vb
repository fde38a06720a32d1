Imports System.IO
Imports Xunit

Public Class FileTests

    ''' <summary>
    ''' Both helpers work in the folder UI keeps as the program's C:/Results, so each name is
    ''' relative to it.
    ''' </summary>
    Private Shared Sub Write(ByVal name As String, ByVal text As String)
        File.WriteAllText(Path.Combine(Results, name), text)
    End Sub

    Private Shared Function Read(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(Results, name))
    End Function

    <Fact>
    Public Sub SaveFileCopiesTheCurrentResultFilesAndAsksBeforeOverwriting()
        Dim main As LoadView.Form1 = StartMain()
        Run(Sub()
                ' A count of 40 makes AC_Result_40.txt and AC_Result_40.csv the current result
                ' files, as the box's default names checked below confirm.
                Write("ACCount.txt", "40" & vbLf)
                Write("AC_Result_40.txt", Record(1, 2300) & vbLf)
                Write("AC_Result_40.csv", "Seconds,Ln1 Volts" & vbLf & "000001,230.0" & vbLf)
                ' Kept.txt already holds "old", so the third save, aimed at it, must meet the
                ' overwrite question.
                Write("Kept.txt", "old")
                Directory.CreateDirectory(Path.Combine(Results, "Saved"))
            End Sub)
        ' Both are set by the answer on the UI thread and read only after the Run that shows the
        ' box has returned.
        Dim listed As String = Nothing, named As String = Nothing
        Expect("Form2", Sub(form)
                                Dim save As LoadView.Form2 = CType(form, LoadView.Form2)
                                listed = String.Join(",", save.File1.Items.Cast(Of String))
                                named = form.Text & ": " & save.txtExportText.Text & "," & save.txtExportCSV.Text
                                ' The copies go into the Saved folder, so the checks can tell them
                                ' apart from the originals in Results.
                                save.Dir1.Path = "C:/Results/Saved"
                                save.txtExportText.Text = "Copy.txt"
                                save.txtExportCSV.Text = "Copy.csv"
                                ' The box is activated again, as after a switch to another window.
                                Raise(form, "OnActivated", EventArgs.Empty)
                                ' Pressed from the keyboard, as a user does: a PerformClick hides the fault below.
                                save.OKButton.Focus()
                                SendKeys.Send("{ENTER}")
                            End Sub)
        ' Answers are matched by title, not by order, so this one waits until the Saving File box
        ' shows after the copy.
        Expect("Saving File", "OK")
        ' Run returns only when the menu handler ends; the modal boxes it opens are answered
        ' meanwhile by UI's timer inside their own message loops.
        Run(Sub() main.mnuSave.PerformClick())
        ' True only if both the save box and the Saving File box showed and were answered.
        Assert.True(Answered())
        Assert.Contains("AC_Result_40.txt", listed.Split(","c))
        Assert.Equal("Save File: AC_Result_40.txt,AC_Result_40.csv", named)
        Assert.Equal(Read("AC_Result_40.txt"), Read("Saved/Copy.txt"))
        Assert.Equal(Read("AC_Result_40.csv"), Read("Saved/Copy.csv"))
        Assert.False(File.Exists(Path.Combine(Results, "Copy.txt")))
        ' The box closed behind the "Saved" box opens again as the Read File box.
        Dim shown As String = Nothing
        ' The same box comes back from the Read menu with its title and button caption switched to
        ' reading.
        Expect("Form2", Sub(form)
                                shown = form.Text & ": " & CType(form, LoadView.Form2).OKButton.Text
                                form.Close()
                            End Sub)
        Run(Sub() main.mnuRead.PerformClick())
        Assert.Equal("Read File: &Read", shown)

        Expect("Form2", Sub(form)
                                Dim save As LoadView.Form2 = CType(form, LoadView.Form2)
                                save.txtExportText.Text = "Kept.txt"
                                save.txtExportCSV.Text = "Kept.csv"
                                Click(form, "Save")
                            End Sub)
        ' Answering No to the overwrite question leaves Kept.txt as it was and stops before the
        ' CSV copy is made.
        Expect("Saving File", "No")
        Run(Sub() main.mnuSave.PerformClick())
        Assert.True(Answered())
        Assert.Equal("old", Read("Kept.txt"))
        Assert.False(File.Exists(Path.Combine(Results, "Kept.csv")))

        ' A current result file that is missing is reported, not passed over.
        Run(Sub() File.Delete(Path.Combine(Results, "AC_Result_40.csv")))
        ' With the CSV gone, the save must report it in a Saving File box and create no Half.csv.
        Expect("Form2", Sub(form)
                                CType(form, LoadView.Form2).txtExportText.Text = "Half.txt"
                                CType(form, LoadView.Form2).txtExportCSV.Text = "Half.csv"
                                Click(form, "Save")
                            End Sub)
        Expect("Saving File", "OK")
        Run(Sub() main.mnuSave.PerformClick())
        Assert.True(Answered())
        Assert.False(File.Exists(Path.Combine(Results, "Half.csv")))
    End Sub

    <Fact>
    Public Sub ReadFileReplaysAResultFileIntoTheLabelsAndTheChart()
        Dim main As LoadView.Form1 = StartMain()
        ' Six records at seconds 1 to 6, with volts 2310 to 2360 in tenths, that is 231.0 to
        ' 236.0.
        Dim records() As String = Enumerable.Range(1, 6).Select(Function(i) Record(i, 2300 + i * 10)).ToArray()
        Run(Sub() Write("AC_Result_90.txt", String.Join(vbLf, records) & vbLf))
        Dim title As String = Nothing
        Expect("Form2", Sub(form)
                                Dim read As LoadView.Form2 = CType(form, LoadView.Form2)
                                title = form.Text
                                read.File1.SelectedItem = "AC_Result_90.txt"
                                Click(form, "Read")
                            End Sub)
        Run(Sub() main.mnuRead.PerformClick())
        Assert.Equal("Read File", title)
        Run(Sub()
                Dim rows As Integer = main.chartArray.Count
                Assert.Equal(6, rows)
                For i As Integer = 0 To rows - 1
                    Dim volts As Double = 230 + (i + 1)
                    ' Row 0 must begin 000001,231.0,231.1: the time stamp in six digits, then the
                    ' first two words in volts, 18 characters in all.
                    Assert.Equal((i + 1).ToString("000000") & "," & volts.ToString("0.0") & "," & (volts + 0.1).ToString("0.0"),
                                 main.chartArray(i).ToString().Substring(0, 18))
                Next
                ' The voltage label shows the last record replayed, 236.0.
                Assert.Equal((230 + rows).ToString("0.0"), main._lblU_0.Text)
                Dim curve As ZedGraph.CurveItem = main.Zg4.GraphPane.CurveList(0)
                ' Six records give five points; the first, at X 2 and Y 232.0, comes from the
                ' second record.
                Assert.Equal(rows - 1, curve.Points.Count)
                Assert.Equal(232.0, curve.Points(0).Y)
                Assert.Equal(2.0, curve.Points(0).X)
            End Sub)
        ' A name that does not exist is reported, and the program goes on.
        Expect("Form2", Sub(form)
                                CType(form, LoadView.Form2).txtExportText.Text = "Missing.txt"
                                Click(form, "Read")
                            End Sub)
        ' A missing file brings an Opening File box, answered with OK, and the Run still returns.
        Expect("Opening File", "OK")
        Run(Sub() main.mnuRead.PerformClick())
        Assert.True(Answered())
    End Sub

End Class
