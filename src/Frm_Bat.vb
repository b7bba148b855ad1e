''' <summary>
''' Mirrors one block of the shared IndataConfig array into this form's track-bar controls and a
''' checkbox, and writes them back. ReadValue runs on Load and WriteValue on close, and
''' EnabledChanged runs either one according to the shared ReadWriteFlag. MyControl1's value,
''' divided by 10, feeds the initial value of MyControl2 and MyControl5.
''' </summary>
Public Class Frm_Bat
    ''' <summary>
    ''' Base offset into IndataConfig; with offsets 22 to 30, this form uses slots 36 through 44.
    ''' </summary>
    Dim Start_Add As Integer = 14
    Private Sub Frm_Bat_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' Clearing the flag makes each request act on one enable change only.
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Bat_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Bat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language_Translate()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            MyControl1.CTrackValue = IndataConfig(Start_Add + 23)
            ' Set before MyControl2 and MyControl5 get their own stored values; for example, 120
            ' in MyControl1 gives each an initial value of 12.
            MyControl2.CTrackValue_init = MyControl1.CTrackValue / 10
            MyControl5.CTrackValue_init = MyControl1.CTrackValue / 10

            MyControl2.CTrackValue = IndataConfig(Start_Add + 24)
            MyControl5.CTrackValue = IndataConfig(Start_Add + 25)

            MyControl3.CTrackValue = IndataConfig(Start_Add + 22)
            MyControl8.CTrackValue = IndataConfig(Start_Add + 27)
            MyControl6.CTrackValue = IndataConfig(Start_Add + 26)

            ' A nonzero stored value converts to True, and a change in Checked then enables Panel3
            ' through CheckBox2_CheckedChanged.
            CheckBox2.Checked = IndataConfig(Start_Add + 28)

            MyControl10.CTrackValue = IndataConfig(Start_Add + 29)
            MyControl9.CTrackValue = IndataConfig(Start_Add + 30)
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Info(info_Text.读取配置数据错误))
        End Try
    End Sub
    Public Sub WriteValue()
        Try
            IndataConfig(Start_Add + 23) = MyControl1.CTrackValue
            IndataConfig(Start_Add + 24) = MyControl2.CTrackValue
            IndataConfig(Start_Add + 25) = MyControl5.CTrackValue
            IndataConfig(Start_Add + 22) = MyControl3.CTrackValue
            IndataConfig(Start_Add + 27) = MyControl8.CTrackValue
            IndataConfig(Start_Add + 26) = MyControl6.CTrackValue
            ' Stored as 1 or 0 so the slot keeps a numeric flag.
            IndataConfig(Start_Add + 28) = IIf(CheckBox2.Checked, 1, 0)
            IndataConfig(Start_Add + 29) = MyControl10.CTrackValue
            IndataConfig(Start_Add + 30) = MyControl9.CTrackValue
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub Language_Translate()

        ' English captions are applied only when InitValue(1) is 1.
        If InitValue(1) = 1 Then
            MyControl1.CName = "Rated Volt"
            MyControl2.CName = "Over Volt"
            MyControl3.CName = "Charge Fail"
            MyControl5.CName = "Under Volt"


            MyControl8.CName = "Work Time"
            MyControl6.CName = "Rest Time"

            MyControl10.CName = "Cycle Time"
            MyControl9.CName = "Output Time"

        Else

        End If
    End Sub

    ''' <summary>
    ''' Four controls share this handler, but the initial values are recomputed from MyControl1
    ''' alone.
    ''' </summary>
    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange, MyControl8.myTrackBar1_ValueChange, MyControl6.myTrackBar1_ValueChange, MyControl3.myTrackBar1_ValueChange
        MyControl2.CTrackValue_init = MyControl1.CTrackValue / 10
        MyControl5.CTrackValue_init = MyControl1.CTrackValue / 10

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub
End Class
