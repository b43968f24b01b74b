' Stands in for the maker's licensing library, which is not in this repository: a 30-day trial
' counted from the first run, and an activation window that refuses every key. Nothing here
' ever activates the program.
Public Module MRLib
    ''' <summary>
    ''' The days left of a 30-day trial counted from the first run, which is stored on the first
    ''' call; 0 once the trial is over. -1 would mean activated, which this stand-in never records.
    ''' </summary>
    Public Function Input_Boox() As Integer
        Dim first As String = GetSetting("MRLib", "Trial", "FirstRun")
        If first = "" Then
            first = Date.Today.ToString("yyyy-MM-dd")
            SaveSetting("MRLib", "Trial", "FirstRun", first)
        End If
        Dim used As Double = Date.Today.Subtract(Date.ParseExact(first, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)).TotalDays
        Return Math.Max(30 - CInt(used), 0)
    End Function
End Module

''' <summary>
''' The activation window: a field for the key, with OK and Cancel. Every key is refused.
''' </summary>
Public Class MRLib_Frm
    Inherits Form
    Private WithEvents B_OK As New Button With {.Text = "OK", .Location = New Drawing.Point(110, 60)}
    Private B_Cancel As New Button With {.Text = "Cancel", .Location = New Drawing.Point(195, 60), .DialogResult = DialogResult.Cancel}
    Private T_Key As New TextBox With {.Location = New Drawing.Point(50, 20), .Width = 220}

    Public Sub New()
        Text = "Activation"
        ClientSize = New Drawing.Size(285, 95)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Controls.Add(New Label With {.Text = "Key:", .Location = New Drawing.Point(10, 23), .AutoSize = True})
        Controls.AddRange({T_Key, B_OK, B_Cancel})
        AcceptButton = B_OK
        CancelButton = B_Cancel
    End Sub

    Private Sub B_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_OK.Click
        MsgBox("The key """ & T_Key.Text & """ is not valid.", MsgBoxStyle.Critical, "Activation")
    End Sub
End Class
