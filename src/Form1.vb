''' <summary>
''' Keeps four medicine reminder rows (tick, medicine, dose, time) and a "Run at startup" box bound
''' to same-named entries in My.Settings, so every edit is stored as soon as it is made. A
''' one-second timer asks Due for the current "HH:mm" once per new minute and shows one message box
''' for each matching row. Ticking or clearing the startup box adds or removes this program's value
''' under the current user's Windows Run key.
''' </summary>
Public Class Form1
    Inherits Form

    Private WithEvents Timer1 As New Timer With {.Interval = 1000, .Enabled = True}
    Private WithEvents AutorunBox As New CheckBox With {.Name = "autorun", .Text = "Run at startup", .Location = New Point(10, 160), .AutoSize = True}
    Private lastTime As String

    Public Sub New()
        Text = "Medicine reminder"
        ClientSize = New Size(420, 195)
        Dim names = {"check", "med", "dose", "time"}
        Dim headers = {"Take", "Medicine", "Dose", "Time (HH:mm)"}
        Dim lefts = {10, 50, 210, 320}
        Dim widths = {40, 150, 100, 90}
        For c = 0 To 3
            Controls.Add(New Label With {.Text = headers(c), .Location = New Point(lefts(c), 10), .Width = widths(c)})
            For i = 1 To 4
                ' The cast gives both branches of If the common type Control.
                Dim box As Control = If(c = 0, New CheckBox, DirectCast(New TextBox, Control))
                ' Names run "check1" to "time4" and must match setting names, because Bind uses
                ' the name as the data member.
                box.Name = names(c) & i
                box.SetBounds(lefts(c), 5 + 30 * i, widths(c), 22)
                Bind(box, If(c = 0, "Checked", "Text"))
            Next
        Next
        Bind(AutorunBox, "Checked")
    End Sub

    Private Sub Bind(box As Control, propertyName As String)
        ' OnPropertyChanged writes each keystroke or tick to the setting straight away, not only
        ' on losing focus.
        box.DataBindings.Add(propertyName, My.Settings, box.Name, False, DataSourceUpdateMode.OnPropertyChanged)
        Controls.Add(box)
    End Sub

    ' The reminders due at time ("HH:mm"): one text for each ticked row with that time.
    Friend Function Due(time As String) As List(Of String)
        Due = New List(Of String)
        For i = 1 To 4
            ' A ticked row with an empty time never matches, because the timer always passes a
            ' formatted time; for "08:00", ticked rows at 08:00 match and an unticked row at 08:00
            ' does not.
            If My.Settings("check" & i) AndAlso My.Settings("time" & i) = time Then
                Due.Add("Time to take " & My.Settings("med" & i) & " (" & My.Settings("dose" & i) & ")")
            End If
        Next
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim now = Date.Now.ToString("HH:mm")
        ' Ticks come every second, so without this check each reminder would pop up about sixty
        ' times in its minute.
        If now = lastTime Then Return
        lastTime = now
        For Each reminder In Due(now)
            MsgBox(reminder, MsgBoxStyle.Information, Text)
        Next
    End Sub

    Private Sub AutorunBox_CheckedChanged(sender As Object, e As EventArgs) Handles AutorunBox.CheckedChanged
        Using key = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            If AutorunBox.Checked Then
                key.SetValue(Application.ProductName, Application.ExecutablePath)
            Else
                ' False lets removal pass quietly when the value is already gone.
                key.DeleteValue(Application.ProductName, False)
            End If
        End Using
    End Sub
End Class
