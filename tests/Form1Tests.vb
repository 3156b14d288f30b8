Imports System.Reflection

' Drives the real Form1 as its user does: choose in the lists, move focus, press the buttons.
Public Class Form1Tests

    Private Shared Function ShowForm1() As ElbeRio.Form1
        Dim form As New ElbeRio.Form1()
        form.Show()
        ' Lets the newly shown form handle its pending window messages before a test reads or
        ' drives its controls.
        Application.DoEvents()
        Return form
    End Function

    ' Chooses the item in the list and leaves the list for the next control, as a user would.
    Private Shared Sub Choose(form As Form, list As String, item As String, nextControl As String)
        form.Controls(list).Focus()
        CType(form.Controls(list), ComboBox).SelectedItem = item
        ' Moving focus away from the list is what runs the list's leave handling. Without this
        ' step, code that reacts to a choice only when the list is left would never run.
        form.Controls(nextControl).Focus()
    End Sub

    Private Shared Sub Press(form As Form, button As String)
        CType(form.Controls(button), Button).PerformClick()
    End Sub

    ' Runs the step and returns the text of the message box that it shows, closing the box as its
    ' user would; Nothing when none shows.
    Private Shared Function MessageOf(stepToRun As Action) As String
        Dim text As String = Nothing
        ' A Windows Forms timer ticks on the UI thread whenever messages are pumped. A modal
        ' message box pumps messages, so the tick still fires while stepToRun is blocked inside
        ' the box.
        Dim watcher As New Timer With {.Interval = 50}
        AddHandler watcher.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    ' Finds the box by its type name and reads its non-public msgbox_text field by
                    ' reflection. The helper therefore depends on that internal shape of the
                    ' message box.
                    If box.GetType().Name = "MessageBoxForm" Then
                        text = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
                        box.Close()
                        Exit For
                    End If
                Next
            End Sub
        watcher.Start()
        stepToRun()
        ' Disposing stops the timer. The text captured by the closure stays Nothing if no box
        ' appeared during the step.
        watcher.Dispose()
        Return text
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithItsDefaults()
        Dim seen As New Dictionary(Of String, String)
        Dim closeWhenUp As EventHandler =
            Sub()
                For Each form As Form In Application.OpenForms
                    ' The check on seen.Count makes the capture happen once. Later idle events,
                    ' raised while the window closes, then do nothing.
                    If TypeOf form Is ElbeRio.Form1 AndAlso form.Visible AndAlso seen.Count = 0 Then
                        seen("Title") = form.Text
                        For Each name In {"CrewQty", "SailsNo", "HammocksNo", "JourneyTimeOut"}
                            seen(name) = form.Controls(name).Text
                        Next
                        form.Close()
                        Exit For
                    End If
                Next
            End Sub
        AddHandler Application.Idle, closeWhenUp
        ' Runs the program's own entry point, which blocks in its message loop. Control returns
        ' only after the idle handler above closes the window.
        GetType(ElbeRio.Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        ' Detached so that later tests in the same process are not closed by this handler.
        RemoveHandler Application.Idle, closeWhenUp

        Assert.Equal("Eldevan's Journey Calculator Lite", seen("Title"))
        Assert.Equal("15", seen("CrewQty"))
        Assert.Equal("0", seen("SailsNo"))
        Assert.Equal("0", seen("HammocksNo"))
        Assert.Equal("", seen("JourneyTimeOut"))
    End Sub

    <Fact>
    Public Sub MaxFillsTheMaxCrewOfTheShipLeft()
        Dim form = ShowForm1()
        ' With no ship chosen, pressing Max is expected to leave the crew at 0.
        Press(form, "Button2")
        Assert.Equal("0", form.Controls("CrewQty").Text)

        Choose(form, "ShipSelect", "Cutter", "Button2")
        Press(form, "Button2")
        Assert.Equal("25", form.Controls("CrewQty").Text)
        form.Dispose()
    End Sub

    ' Fills in the voyage as its user does and presses "Calculate Journey Time".
    Private Shared Function JourneyTime(form As Form, portA As String, portB As String, ship As String, crew As String, sails As String, hammocks As String) As String
        Choose(form, "PortASelect", portA, "PortBSelect")
        Choose(form, "PortBSelect", portB, "ShipSelect")
        Choose(form, "ShipSelect", ship, "CrewQty")
        ' The previous Choose left focus on CrewQty, so the next Choose takes focus away from it.
        ' That runs the crew check on leaving, using this text.
        form.Controls("CrewQty").Text = crew
        Choose(form, "SailsNo", sails, "HammocksNo")
        Choose(form, "HammocksNo", hammocks, "Button1")
        Press(form, "Button1")
        Return form.Controls("JourneyTimeOut").Text
    End Function

    <Fact>
    Public Sub CalculateShowsTheJourneyTimeWithHoursPastADay()
        Dim form = ShowForm1()
        Assert.Equal("Kanoni to Baramas is: 00:15:01", JourneyTime(form, "Kanoni", "Baramas", "Cutter", "25", "10", "5"))
        ' The same form is reused from the first call, so the lists keep their earlier choices
        ' until they are chosen again. 34:03:20 shows that hours past 24 are not folded into days.
        Assert.Equal("Kanoni to Akrotiri is: 34:03:20", JourneyTime(form, "Kanoni", "Akrotiri", "Trade Galleon", "0", "0", "0"))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub CalculateRefusesWhatItCannotSail()
        Dim form = ShowForm1()
        Assert.Equal("Please Select 2 Different Ports to Calculate Journey Time", MessageOf(Sub() Press(form, "Button1")))

        Choose(form, "PortASelect", "Kanoni", "PortBSelect")
        Choose(form, "PortBSelect", "Kanoni", "Button1")
        Assert.Equal("Please Select 2 Different Ports to Calculate Journey Time", MessageOf(Sub() Press(form, "Button1")))

        Choose(form, "PortBSelect", "Baramas", "Button1")
        Assert.Equal("Please Select A Ship", MessageOf(Sub() Press(form, "Button1")))

        ' Setting the text does not move focus, so the crew box's leave check does not run here.
        ' The refusal below comes from Calculate itself, which also resets the crew to 0 and
        ' leaves the output empty.
        form.Controls("CrewQty").Text = "26"
        Choose(form, "ShipSelect", "Cutter", "Button1")
        Assert.Equal("Crew Exceedes Max Allowed Crew For This ship", MessageOf(Sub() Press(form, "Button1")))
        Assert.Equal("0", form.Controls("CrewQty").Text)
        Assert.Equal("", form.Controls("JourneyTimeOut").Text)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub LeavingTheCrewBoxChecksTheCrew()
        Dim form = ShowForm1()
        Dim crew = form.Controls("CrewQty")
        Choose(form, "ShipSelect", "Cutter", "CrewQty")

        crew.Text = ""
        ' Focusing Button2 takes focus from the crew box, so its leave check runs. An empty crew
        ' is refused and reset to 0.
        Assert.Equal("Please Enter A Crew Amount", MessageOf(Sub() form.Controls("Button2").Focus()))
        Assert.Equal("0", crew.Text)

        ' Focus must return to the crew box first; otherwise the next focus change would not leave
        ' it and no check would run.
        crew.Focus()
        crew.Text = "abc"
        Assert.Equal("Please Enter A Crew Amount", MessageOf(Sub() form.Controls("Button2").Focus()))
        Assert.Equal("0", crew.Text)

        crew.Focus()
        crew.Text = "26"
        Assert.Equal("Please Enter A Crew Amount No Greater, than Max Crew Aloud For Ship Selected", MessageOf(Sub() form.Controls("Button2").Focus()))
        Assert.Equal("0", crew.Text)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub ClosingTheWindowEndsTheWholeProgram()
        Dim form = ShowForm1()
        ' This second form has no link to Form1. It being disposed below shows that closing Form1
        ' closes every open form, not just its own window.
        Dim other As New Form()
        other.Show()
        form.Close()
        Assert.True(form.IsDisposed)
        Assert.True(other.IsDisposed)
    End Sub

End Class
