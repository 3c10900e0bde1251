' Drives the Home form under Mono the way a user would, in two tests. The first test answers the
' form's close prompts from a queue, using a timer that sets the result of whichever modal form is
' open. It closes the form twice and then reopens the saved file to check what was written,
' including the cleared gas utility stored as -99. The second test finds three number boxes on the
' General tab and sends real clicks and keystrokes through the X server's test extension. It pumps
' events with Wait between steps, so each keystroke lands in the box that was clicked.
Imports System.IO
Imports Xunit

''' <summary>The Home form closed and typed into as a user does it, under Mono.</summary>
Public Class FormFocusAndCloseTests

    Private Shared ReadOnly Sample As String = ShellTests.Sample("Sample Home.hm2")

    ''' <summary>
    ''' A changed home with an empty Application # and no gas utility closes through its own
    ''' FormClosing: Cancel keeps it open and changed, Yes saves it and closes it.
    ''' </summary>
    <Fact>
    Public Sub AChangedHomeWithEmptyInputsClosesAsAnswered()
        ' The answers are given in the order the closes ask: the first close is cancelled and the
        ' second saves.
        Dim answers As New Queue(Of DialogResult)({DialogResult.Cancel, DialogResult.Yes})
        Dim saved = Path.Combine(Path.GetTempPath(), "FormCloseTest.hm2")
        File.Delete(saved)
        ' The timer fires every 200 ms while events are pumped, including inside a prompt's modal
        ' loop, so a prompt shown by Close is answered without the test's help.
        Using main As New AkWarmUI.MDImain, answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                            If f.Modal AndAlso answers.Count > 0 Then f.DialogResult = answers.Dequeue()
                                        Next
                                    End Sub
            answer.Start()
            main.Show()
            Dim home = CType(main.OpenFile(Sample), AkWarmUI.Home)
            Application.DoEvents()
            ' The save goes to the temp file rather than over the sample.
            home.ThisAkWarmProject.FileName = saved
            HomeFormTests.Find(Of CheckBox)(home, "CheckBoxForEnergyRatingProgram").Checked = True
            Assert.Equal("", HomeFormTests.Find(Of AkWarmUI.NumericTextBox)(home, "NumericTextBoxApplicationId").Text)
            HomeFormTests.Find(Of ComboBox)(home, "cboGasUtility").SelectedIndex = -1
            Dim first = HomeFormTests.Find(Of TextBox)(home, "txtClientFirst")
            home.ActiveControl = first
            first.Text = "Zed"

            ' Cancel: the form stays open and nothing is written.
            home.Close()
            Assert.False(home.IsDisposed)
            Assert.False(File.Exists(saved))
            ' Yes: the home is saved to the temp file and the form is disposed.
            home.Close()
            Assert.True(home.IsDisposed)
            Assert.Empty(answers)
            Dim inputs = AkWarmCalc.Project.OpenFromFile(saved).Hm.HmInputs
            Assert.Equal("Zed", inputs.ClientFirst)
            Assert.Null(inputs.ApplicationID)
            Assert.Equal(-99S, inputs.GasUtility)
        End Using
        File.Delete(saved)
    End Sub

    ''' <summary>
    ''' Clicking from one number box to the next and typing (real pointer and key events) leaves
    ''' each typed value in its own box.
    ''' </summary>
    <Fact>
    Public Sub TypingAfterClickingFromBoxToBoxStaysInEachBox()
        Using main As New AkWarmUI.MDImain
            main.Show()
            Dim home = CType(main.OpenFile(Sample), AkWarmUI.Home)
            Application.DoEvents()
            HomeFormTests.Find(Of TabControl)(home, "TabControlHomeInputs").SelectedTab = HomeFormTests.Find(Of TabPage)(home, "tabGeneral")
            Application.DoEvents()
            Dim boxes = {"NumericTextBoxOccupants", "NumericTextBoxBedrooms", "NumericTextBoxYearBuilt"}.Select(Function(n) HomeFormTests.Find(Of AkWarmUI.NumericTextBox)(home, n)).ToArray
            Dim typed = {"4", "2", "1979"}
            ' A null name opens the display named by the DISPLAY environment variable.
            Dim dpy = XOpenDisplay(IntPtr.Zero)
            Wait(500)
            For i = 0 To 2
                Dim p = boxes(i).PointToScreen(New Point(boxes(i).Width \ 2, boxes(i).Height \ 2))
                ' Screen -1 means the current screen, and a delay of 0 sends the event at once.
                XTestFakeMotionEvent(dpy, -1, p.X, p.Y, 0)
                XTestFakeButtonEvent(dpy, 1, True, 0)
                XTestFakeButtonEvent(dpy, 1, False, 0)
                For Each ch In typed(i)
                    ' The keysym of a digit equals its character code, so AscW gives the keysym
                    ' for each of 0 to 9.
                    Dim k = XKeysymToKeycode(dpy, AscW(ch))
                    XTestFakeKeyEvent(dpy, k, True, 0)
                    XTestFakeKeyEvent(dpy, k, False, 0)
                Next
                ' Flushing sends the queued fake events to the server before Wait lets the form
                ' handle them.
                XFlush(dpy)
                Wait(300)
            Next
            XCloseDisplay(dpy)
            Assert.Equal(typed, boxes.Select(Function(b) b.Text).ToArray)
            home.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

    ''' <summary>Runs the form's events for a while.</summary>
    Private Shared Sub Wait(ms As Integer)
        ' Keeps the message loop running with DoEvents, sleeping 10 ms between rounds, until the
        ' time is up; a plain Sleep would leave the events unhandled.
        Dim t = Stopwatch.StartNew
        While t.ElapsedMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ' The X server's test extension makes the pointer and key events a user's mouse and keys do.
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (dpy As IntPtr) As Integer
    Private Declare Function XFlush Lib "libX11.so.6" (dpy As IntPtr) As Integer
    Private Declare Function XKeysymToKeycode Lib "libX11.so.6" (dpy As IntPtr, keysym As IntPtr) As Byte
    Private Declare Function XTestFakeMotionEvent Lib "libXtst.so.6" (dpy As IntPtr, screen As Integer, x As Integer, y As Integer, delay As IntPtr) As Integer
    Private Declare Function XTestFakeButtonEvent Lib "libXtst.so.6" (dpy As IntPtr, button As Integer, press As Boolean, delay As IntPtr) As Integer
    Private Declare Function XTestFakeKeyEvent Lib "libXtst.so.6" (dpy As IntPtr, keycode As Integer, press As Boolean, delay As IntPtr) As Integer

End Class
