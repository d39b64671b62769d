' The six jobs of the samples, each through the program's own Form1 and the engine's stand-in,
' with a device file of its own.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets a fresh device path and deletes that file on Dispose. The assembly attribute
''' keeps tests serial because FAENGINE_DEVICE is one process-wide variable that every test
''' overwrites.
''' </summary>
Public Class SampleTests
    Implements IDisposable

    ''' <summary>
    ''' Only a name is chosen here. The file itself first appears when Start writes the tags.
    ''' </summary>
    Private device As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub Dispose() Implements IDisposable.Dispose
        ' File.Delete does not throw when the path is absent, so a test that failed before writing
        ' still disposes.
        File.Delete(device)
    End Sub

    ' Writes the device file, points the engine at it and shows the form, as the program does.
    Private Function Start(form As Form, ParamArray tags As String()) As Form
        ' The file and the variable are both set before Show, so anything the form does on showing
        ' already finds them.
        File.WriteAllLines(device, tags)
        Environment.SetEnvironmentVariable("FAENGINE_DEVICE", device)
        form.Show()
        Return form
    End Function

    ' Pumps messages until the condition holds or five seconds pass; True when it holds.
    Private Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(5)
        ' DoEvents lets the form's timers and queued UI work run on this thread. The 20 ms sleep
        ' keeps the loop from spinning.
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' The condition is checked once more after the deadline, so a state reached at the very
        ' end still counts.
        Return condition()
    End Function

    Private Shared Function Box(form As Form, name As String) As Control
        ' The string indexer searches only the form's direct controls and gives Nothing for an
        ' unknown name.
        Return form.Controls(name)
    End Function

    <Fact>
    Public Sub Sample01_BoxesShowTheirTagsAndTheirChanges()
        ' Tag i holds i*10, so i=3 gives "U01.F01.T03=30".
        Dim tags = Enumerable.Range(0, 32).Select(Function(i) "U01.F01.T" & i.ToString("00") & "=" & (i * 10)).ToArray()
        ' A non-numeric value, whose box is expected to read "Error!".
        tags(5) = "U01.F01.T05=no answer"
        Using form = Start(New Sample01.Form1(), tags)
            ' The last box filling is taken as the sign the first refresh is done. Then all 32 are
            ' checked, for example box 12 showing "120".
            Assert.True(WaitFor(Function() Box(form, "txtValue31").Text = "310"))
            For i = 0 To 31
                Assert.Equal(If(i = 5, "Error!", (i * 10).ToString()), Box(form, "txtValue" & i).Text)
            Next

            ' Only the file changes, with no click, so the box must follow by itself.
            tags(7) = "U01.F01.T07=77"
            File.WriteAllLines(device, tags)
            Assert.True(WaitFor(Function() Box(form, "txtValue7").Text = "77"))
        End Using
    End Sub

    <Fact>
    Public Sub Sample02_Read1FollowsT01Alone()
        Using form = Start(New Sample02.Form1(), "U01.F01.T01=100", "U01.F01.T02=200", "U01.F02.T01=500")
            ' Until first read, the box still holds its default text, which equals its name.
            Assert.True(WaitFor(Function() Box(form, "txtRead1").Text <> "txtRead1"))
            Assert.Equal("100", Box(form, "txtRead1").Text)

            ' All three tags change, but txtRead1 must show only T01's new value.
            File.WriteAllLines(device, {"U01.F01.T01=101", "U01.F01.T02=202", "U01.F02.T01=505"})
            Assert.True(WaitFor(Function() Box(form, "txtRead1").Text <> "100"))
            Assert.Equal("101", Box(form, "txtRead1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Sample02_Read2ShowsT02()
        Using form = Start(New Sample02.Form1(), "U01.F01.T01=100", "U01.F01.T02=200")
            ' PerformClick runs the handler synchronously, so no WaitFor is needed.
            CType(Box(form, "btnRead2"), Button).PerformClick()
            Assert.Equal("200", Box(form, "txtRead2").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Sample02_Read3ShowsT03OrTheError()
        Using form = Start(New Sample02.Form1(), "U01.F01.T01=100", "U01.F01.T03=300", "U01.F02.T01=500")
            CType(Box(form, "btnRead3"), Button).PerformClick()
            Assert.Equal("300", Box(form, "txtRead3").Text)
            ' After a good read, the error box keeps its default text.
            Assert.Equal("txtError", Box(form, "txtError").Text)

            ' Once T03 is removed, the read fails. txtRead3 keeps 300 and the error box gets the
            ' message.
            File.WriteAllLines(device, {"U01.F01.T01=100", "U01.F02.T01=500"})
            CType(Box(form, "btnRead3"), Button).PerformClick()
            Assert.Equal("300", Box(form, "txtRead3").Text)
            Assert.Equal("1:Tag U01.F01.T03 is not in the device.", Box(form, "txtError").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Sample03_WriteStoresEachRowAndMarksTheBadOne()
        Using form = Start(New Sample03.Form1(), "U01.F01.T01=1", "U01.F01.T02=2", "U01.F01.T03=3", "U01.F01.T04=4", "U01.F02.T01=5")
            For i = 0 To 3
                ' Rows 0 to 3 get 11 to 14.
                Box(form, "txtWrite" & i).Text = (i + 11).ToString()
            Next
            CType(Box(form, "btnWrite"), Button).PerformClick()
            Assert.Equal({"Success!", "Success!", "Success!", "Success!"}, Enumerable.Range(0, 4).Select(Function(i) Box(form, "lblResult" & i).Text))
            ' Line order is kept and the F02 tag is left untouched.
            Assert.Equal({"U01.F01.T01=11", "U01.F01.T02=12", "U01.F01.T03=13", "U01.F01.T04=14", "U01.F02.T01=5"}, File.ReadAllLines(device))

            ' Only row 2 is made non-numeric.
            Box(form, "txtWrite2").Text = "thirteen"
            CType(Box(form, "btnWrite"), Button).PerformClick()
            Assert.Equal({"Success!", "Success!", "Error!", "Success!"}, Enumerable.Range(0, 4).Select(Function(i) Box(form, "lblResult" & i).Text))
            ' T03 keeps the 13 from the earlier write.
            Assert.Equal("U01.F01.T03=13", File.ReadAllLines(device)(2))
        End Using
    End Sub

    <Fact>
    Public Sub Sample03_MonitorsShowTheTagsAndTheWrittenValues()
        Using form = Start(New Sample03.Form1(), "U01.F01.T01=100", "U01.F01.T02=200", "U01.F01.T03=300", "U01.F01.T04=400", "U01.F02.T01=500")
            Dim monitors = Function() String.Join(",", Enumerable.Range(0, 4).Select(Function(i) Box(form, "lblMonitor" & i).Text))
            Assert.True(WaitFor(Function() monitors() = "100,200,300,400"), monitors())

            Box(form, "txtWrite1").Text = "222"
            CType(Box(form, "btnWrite"), Button).PerformClick()
            ' The blank rows 0, 2 and 3 are expected to read 0, and row 1 to read 222.
            Assert.True(WaitFor(Function() monitors() = "0,222,0,0"), monitors())
        End Using
    End Sub

End Class
