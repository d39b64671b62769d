''' <summary>
''' Writes four text-box values to the tags U01.F01.T01 to T04 through AxEng1 and shows each tag's
''' write result and latest reported value. Form1_Load must run first, because both handlers index
''' the control arrays it fills. Position i (0 to 3) links one write box, one result label, one
''' monitor label and one tag path.
''' </summary>
Public Class Form1
    Dim txtWrite(4) As TextBox
    Dim lblMonitor(4) As Label
    Dim lblResult(4) As Label

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtWrite(0) = txtWrite0
        txtWrite(1) = txtWrite1
        txtWrite(2) = txtWrite2
        txtWrite(3) = txtWrite3

        lblMonitor(0) = lblMonitor0
        lblMonitor(1) = lblMonitor1
        lblMonitor(2) = lblMonitor2
        lblMonitor(3) = lblMonitor3

        lblResult(0) = lblResult0
        lblResult(1) = lblResult1
        lblResult(2) = lblResult2
        lblResult(3) = lblResult3
    End Sub

    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click
        Dim i As Integer
        Dim Path(4) As String
        Dim Val(4) As Object, ValStatus

        ' This stays Nothing until the call. The loop below then indexes it per tag, so WriteVals
        ' must return it holding one status for each path.
        ValStatus = Nothing

        Path(0) = "U01.F01.T01"
        Path(1) = "U01.F01.T02"
        Path(2) = "U01.F01.T03"
        Path(3) = "U01.F01.T04"

        Val(0) = txtWrite(0).Text
        Val(1) = txtWrite(1).Text
        Val(2) = txtWrite(2).Text
        Val(3) = txtWrite(3).Text

        ' A False return marks all four tags "Error!" and ignores the per-tag statuses.
        If AxEng1.WriteVals(4, Path, Val, ValStatus) Then
            For i = 0 To 3
                If ValStatus(i) Then
                    lblResult(i).Text = "Success!"
                Else
                    lblResult(i).Text = "Error!"
                End If
            Next
        Else
            For i = 0 To 3
                lblResult(i).Text = "Error!"
            Next
        End If
    End Sub

    Private Sub AxEng1_ValueChanged(ByVal sender As System.Object, ByVal e As AxFAENGINELib6._DFAEngineEvents_ValueChangedEvent) Handles AxEng1.ValueChanged
        ' Paths not listed here are ignored. These strings must match the Path entries in
        ' btnWrite_Click.
        Select Case e.tagPath
            Case "U01.F01.T01"
                lblMonitor(0).Text = e.value
            Case "U01.F01.T02"
                lblMonitor(1).Text = e.value
            Case "U01.F01.T03"
                lblMonitor(2).Text = e.value
            Case "U01.F01.T04"
                lblMonitor(3).Text = e.value
        End Select
    End Sub
End Class
