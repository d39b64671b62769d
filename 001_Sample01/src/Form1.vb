''' <summary>
''' Collects 32 named text boxes on load, then writes each engine event's value, or an error, into
''' the box indexed by the tag path's last two characters.
''' </summary>
Public Class Form1
    Dim txtVal(32) As Control
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim idx As Integer
        For idx = 0 To 31
            txtVal(idx) = Controls("txtValue" & idx)
        Next idx

    End Sub

    ''' <summary>
    ''' A path ending in "07" selects txtVal(7); a non-numeric ending makes Integer.Parse throw.
    ''' </summary>
    Private Sub AxEng1_ValueStateChanged(ByVal sender As Object, ByVal e As AxFAENGINELib6._DFAEngineEvents_ValueStateChangedEvent) Handles AxEng1.ValueStateChanged

        If (e.state = True) Then
            'On success, Displays the latest value for a subscribed tag.
            txtVal(Integer.Parse(e.tagPath.Substring(e.tagPath.Length - 2))).Text = e.value
        Else
            'On failure, displays failure message.
            txtVal(Integer.Parse(e.tagPath.Substring(e.tagPath.Length - 2))).Text = "Error!"
        End If

    End Sub

End Class
