''' <summary>
''' Shows tag values from the AxEng1 control three ways: pushed through its ValueChanged event,
''' pulled with GetVal, or read with ReadVal, which reports success.
''' </summary>
Public Class Form1

    Private Sub AxEng1_ValueChanged(ByVal sender As System.Object, ByVal e As AxFAENGINELib6._DFAEngineEvents_ValueChangedEvent) Handles AxEng1.ValueChanged
        ' Only changes to tag U01.F01.T01 update the form; events for other tags are ignored.
        Select Case e.tagPath
            Case "U01.F01.T01"
                txtRead1.Text = e.value
        End Select

    End Sub

    Private Sub btnRead2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead2.Click
        txtRead2.Text = AxEng1.GetVal("U01.F01.T02")
    End Sub

    Private Sub btnRead3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead3.Click
        Dim vntVal As Object = Nothing
        ' ReadVal fills vntVal by reference and returns whether the read worked; on failure the
        ' control's error code and message are shown instead.
        If AxEng1.ReadVal("U01.F01.T03", vntVal) Then
            txtRead3.Text = vntVal
        Else
            txtError.Text = AxEng1.ErrCode & ":" & AxEng1.ErrMessage
        End If
    End Sub

End Class
