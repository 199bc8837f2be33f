Imports NorleNix
Imports NorleNix.Common

''' <summary>
''' Helpers of the HBAU200 part: its message texts and the formatting shared by its live-data forms.
''' </summary>
Module Common_HBAU200
    Public Function Info(ByVal inftxt As ParaSet_HBAU200.info_Text) As String
        Return SharedFun.GetLanString(inftxt, ParaSet_HBAU200.info_Text_C, ParaSet_HBAU200.info_Text_TW, ParaSet_HBAU200.info_Text_E)
    End Function

    ''' <summary>Position word: high byte the BMU, low byte the cell or sensor, e.g. &amp;H0C20 is "BMU12-32".</summary>
    Public Function SnStr(ByVal w As UShort) As String
        Return "BMU" & (w >> 8) & "-" & (w And &HFF)
    End Function

    ''' <summary>Two words, high word first, scaled by 1/10.</summary>
    Public Function U32Str(ByVal h As UShort, ByVal l As UShort) As String
        Return Format((CDbl(h) * 65536 + l) / 10, "#,0.0")
    End Function

    ''' <summary>Six words year, month, day, hour, minute, second.</summary>
    Public Function TimeStr(ByVal d() As UShort, ByVal i As Integer) As String
        Return Format(d(i), "0000") & "-" & Format(d(i + 1), "00") & "-" & Format(d(i + 2), "00") & " " & Format(d(i + 3), "00") & ":" & Format(d(i + 4), "00") & ":" & Format(d(i + 5), "00")
    End Function

    ''' <summary>An input or output shown on: its picture gets a green background.</summary>
    Public Sub ShowOn(ByVal pb As PictureBox, ByVal isOn As Boolean)
        pb.BackColor = IIf(isOn, Color.LimeGreen, Color.Transparent)
    End Sub

    ''' <summary>
    ''' Lists the set bits of one alarm word (bit n is alarm n + 1) under the level's caption; with
    ''' no bit set the list holds the "no alarm" text.
    ''' </summary>
    Public Sub ShowAlarm(ByVal w As UShort, ByVal lb As ListBox, ByVal lbl As Label, ByVal caption As String, ByVal noAlarm As String)
        Dim items As New List(Of String)
        For i As Integer = 0 To 15
            If (w >> i And 1) = 1 Then items.Add(caption & " " & (i + 1))
        Next
        lbl.Text = caption & " (" & items.Count & ")"
        If items.Count = 0 Then items.Add(noAlarm)
        If lb.Items.Count <> items.Count OrElse lb.Items(0).ToString <> items(0) Then
            lb.Items.Clear()
            lb.Items.AddRange(items.ToArray)
        End If
    End Sub

    Public Status_C() As String = {"正常", "告警", "故障"}
    Public Status_TW() As String = {"正常", "告警", "故障"}
    Public Status_E() As String = {"Normal", "Warning", "Fault"}
    Public ChgState_C() As String = {"静置", "充电中", "放电中"}
    Public ChgState_TW() As String = {"靜置", "充電中", "放電中"}
    Public ChgState_E() As String = {"Idle", "Charging", "Discharging"}
End Module
