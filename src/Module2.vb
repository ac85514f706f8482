''' <summary>
''' Counts down from a time entered on Form2. TotalTimeInSec turns the hours, minutes and seconds
''' fields into a total of seconds held in this module's shared fields, sets the progress bar's
''' range and enables Form3.Timer3. Each call to Timer takes one second off that total, splits it
''' back into the fields, progress bar and status text, and locks input. At zero it calls EndT,
''' which stops Timer3, shows a red notification carrying MessageTimer and unlocks the inputs.
''' </summary>
Module Module2
    Public Seconds, Minits, Hours, TotalSec, InitialSec As Double
    Public MessageTimer As String
    Public Secondt As Integer
    Public settimerstart As String
    Public Function TotalTimeInSec() As Integer
        TotalSec = "0"
        InitialSec = "0"
        ' Val reads the number at the start of each field, and 0 from an empty field or text.
        Seconds = Val(Form2.txtSec.Text)
        Minits = Val(Form2.txtMin.Text)
        Hours = Val(Form2.txtHrs.Text)
        ' For example, 1 h, 2 min and 5 s give 3600 + 120 + 5 = 3725 seconds.
        TotalSec = (Hours * 3600) + (Minits * 60) + (Seconds * 1)
        InitialSec = TotalSec
        Form2.ProgressBar1.Maximum = TotalSec
        getvreme()
        Form3.Timer3.Enabled = True
        Form2.lblstatus.Text = "Таймер: Пуснат в " & settimerstart
    End Function

    Public Function Timer() As Integer
        On Error Resume Next
        ' Never below 0, so that a start at 0 or with a fraction of a second still ends.
        TotalSec = Math.Max(TotalSec - 1, 0)
        ' Integer division splits 3725 into 1 hour, (3725 − 3600) \ 60 = 2 minutes, and 5 seconds
        ' left over.
        Hours = TotalSec \ 3600
        Minits = (TotalSec - (Hours * 3600)) \ 60
        Seconds = TotalSec - ((Hours * 3600) + (Minits * 60))
        Form2.txtSec.Text = Seconds
        Form2.txtMin.Text = Minits
        Form2.txtHrs.Text = Hours
        Form2.ProgressBar1.Value = TotalSec

        Form1.ToolStripStatusLabel3.Text = "Таймер: " & Hours & ":" & Minits & ":" & Seconds
        If TotalSec = "0" Then
            Call EndT()
        Else
            Form2.txtSec.ReadOnly = True
            Form2.txtMin.ReadOnly = True
            Form2.txtHrs.ReadOnly = True
            Form2.Button1.Enabled = False
        End If
    End Function
    Public Function EndT() As Single
        On Error Resume Next
        ' This holds when Timer calls it, because a total of 0 splits into three zeros.
        If Hours = 0 And Minits = 0 And Seconds = 0 Then
            Form3.Timer3.Enabled = False
            Form2.lblstatus.Text = "Таймер: нулиран!"
            Form1.ToolStripStatusLabel3.Text = "Таймер: нулиран!"
            Message0 = "Календар - Таймер"
            Message1 = MessageTimer
            FormNotification.Show()
            FormNotification.BackColor = Color.Red
            FormNotification.Button1.BackColor = Color.Orange
            Form2.Button1.Enabled = True
            Form2.txtSec.ReadOnly = False
            Form2.txtMin.ReadOnly = False
            Form2.txtHrs.ReadOnly = False
        End If
    End Function
End Module
