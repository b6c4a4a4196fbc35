''' <summary>
''' Drives Form1 through its named controls to check that row edits reach My.Settings and survive a
''' save and reload, that Due keeps only ticked rows at the asked time, and that the startup box
''' writes and removes the Run key value. The tests share real user settings and the real registry,
''' so each sets the state it relies on first.
''' </summary>
Public Class FormTests

    Private Shared Sub SetRow(form As Form1, i As Integer, ticked As Boolean, med As String, dose As String, time As String)
        DirectCast(form.Controls("check" & i), CheckBox).Checked = ticked
        form.Controls("med" & i).Text = med
        form.Controls("dose" & i).Text = dose
        form.Controls("time" & i).Text = time
    End Sub

    <Fact>
    Public Sub RowEditsAreKeptInSettings()
        My.Settings.Reset()
        Using form As New Form1
            form.Show()
            SetRow(form, 2, True, "Aspirin", "100 mg", "08:00")
            Assert.True(My.Settings.check2)
            Assert.Equal({"Aspirin", "100 mg", "08:00"}, {My.Settings.med2, My.Settings.dose2, My.Settings.time2})
        End Using
        ' Saving and then reloading makes the second form read the stored values rather than the
        ' ones held in memory.
        My.Settings.Save()
        My.Settings.Reload()
        Using form As New Form1
            form.Show()
            Assert.True(DirectCast(form.Controls("check2"), CheckBox).Checked)
            Assert.Equal({"Aspirin", "100 mg", "08:00"}, {form.Controls("med2").Text, form.Controls("dose2").Text, form.Controls("time2").Text})
        End Using
    End Sub

    <Fact>
    Public Sub OnlyTickedRowsAtThatTimeAreDue()
        Using form As New Form1
            form.Show()
            SetRow(form, 1, True, "Aspirin", "100 mg", "08:00")
            SetRow(form, 2, False, "Ibuprofen", "200 mg", "08:00")
            SetRow(form, 3, True, "Vitamin D", "1 tablet", "20:00")
            ' An empty time is never due, even when the row is ticked.
            SetRow(form, 4, True, "Iron", "1 tablet", "")
            Dim due = form.Due("08:00")
            Assert.Single(due)
            Assert.Contains("Aspirin", due(0))
            Assert.Contains("100 mg", due(0))
            ' No row is set to this time, so the list is empty.
            Assert.Empty(form.Due("12:34"))
        End Using
    End Sub

    <Fact>
    Public Sub AutorunTickAddsAndRemovesRunValue()
        Dim runPath = "Software\Microsoft\Windows\CurrentVersion\Run"
        Dim productName = "App" ' Application.ProductName as the program's own assembly sees it
        ' Starting unchecked makes the next tick raise CheckedChanged and write the value.
        My.Settings.autorun = False
        Using form As New Form1
            form.Show()
            Dim box = DirectCast(form.Controls("autorun"), CheckBox)
            box.Checked = True
            Assert.Equal(Application.ExecutablePath, Microsoft.Win32.Registry.CurrentUser.OpenSubKey(runPath).GetValue(productName))
            box.Checked = False
            Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(runPath).GetValue(productName))
            box.Checked = True
            ' Removing the value by hand before unchecking checks that the form copes when there
            ' is nothing left to delete.
            Microsoft.Win32.Registry.CurrentUser.OpenSubKey(runPath, True).DeleteValue(productName)
            box.Checked = False
        End Using
    End Sub
End Class
