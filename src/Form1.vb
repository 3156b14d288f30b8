' Estimates sailing time between two named ports for a chosen ship, crew size and item counts
' entered on the form. Choosing a ship (on focus loss) fills the shared ship speed and crew limit,
' which the crew checks and the calculation button then read. On the button, distance, then speed,
' then time are computed in that order through form-level fields, and the result is written into
' the output label.
Imports System.ComponentModel

Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Init()

    End Sub

    ''' <summary>
    ''' Removes its own handler before exiting, because Application.Exit closes open forms and would
    ''' otherwise raise this same event again.
    ''' </summary>
    Private Sub Form1_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing

        RemoveHandler MyBase.Closing, AddressOf Form1_Closing
        Application.Exit()

    End Sub

    ''' <summary>
    ''' Ship stats are loaded only when the ship selector loses focus, so MaxCrew and ShipSpeed stay
    ''' at their last values (0 after Init) until then.
    ''' </summary>
    Private Sub CrewAdjust() Handles ShipSelect.LostFocus

        ShipTypeCalculate()

    End Sub

    ''' <summary>
    ''' Both checks run in turn; after the first resets the text to "0", the second compares 0
    ''' against MaxCrew and passes. With no ship chosen yet, MaxCrew is 0, so any positive crew
    ''' triggers the second message.
    ''' </summary>
    Private Sub CrewCheck() Handles CrewQty.LostFocus

        If Not IsNumeric(CrewQty.Text) OrElse CrewQty.Text < 0 Then
            MsgBox("Please Enter A Crew Amount")
            CrewQty.Text = "0"
            CrewQty.Focus()
        End If

        If CrewQty.Text > MaxCrew Then
            MsgBox("Please Enter A Crew Amount No Greater, than Max Crew Aloud For Ship Selected")
            CrewQty.Text = 0
            CrewQty.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Shared state filled by the Calculate methods and read by later steps; each value lasts until
    ''' Init or the next calculation overwrites it.
    ''' </summary>
    Dim Distance As Integer
    Dim MaxCrew As Integer
    Dim ShipSpeed As Decimal
    Dim FinalSpeed As Decimal
    Dim FinalTime As Decimal
    Dim TravelTime As String

    ''' <summary>
    ''' Assigning Nothing to these numeric fields sets them to 0. Crew starts at 15 and the item
    ''' counts at "0" so the later text-to-number conversions have a number to parse.
    ''' </summary>
    Sub Init()

        Distance = Nothing
        MaxCrew = Nothing
        ShipSpeed = Nothing
        FinalSpeed = Nothing
        FinalTime = Nothing
        TravelTime = "00:00:00"
        SailsNo.Text = "0"
        HammocksNo.Text = "0"
        FWNo.Text = "0"
        CtSNo.Text = "0"
        CrewQty.Text = "15"
        PortASelect.Text = ""
        PortBSelect.Text = ""
        ShipSelect.Text = ""
        JourneyTimeOut.Text = ""

    End Sub

    ''' <summary>
    ''' Port names map to fixed X/Y pairs. Distance is the sum of absolute X and Y differences,
    ''' scaled by 10 and 50. Example: Kanoni (47,202) to Baramas (141,173) gives 94 + 29 = 123, so
    ''' Distance = 123 * 10 * 50 = 61500. A name matching no Case leaves that port at (0,0).
    ''' </summary>
    Sub DistanceCalculate()

        Dim Speed As Integer = 10
        Dim TotalDistance, PortADist_X, PortBDist_X, PortADist_Y, PortBDist_Y, DiffX, DiffY As Integer

        Select Case PortASelect.Text

            Case "Kanoni"
                PortADist_X = 47
                PortADist_Y = 202

            Case "Baramas"
                PortADist_X = 141
                PortADist_Y = 173

            Case "St.Martins"
                PortADist_X = 169
                PortADist_Y = 63

            Case "Pania"
                PortADist_X = 362
                PortADist_Y = 89

            Case "Regis"
                PortADist_X = 437
                PortADist_Y = 147

            Case "Gorum"
                PortADist_X = 524
                PortADist_Y = 100

            Case "New Land"
                PortADist_X = 239
                PortADist_Y = 303

            Case "Hannes"
                PortADist_X = 674
                PortADist_Y = 87

            Case "Vaasburg"
                PortADist_X = 443
                PortADist_Y = 274

            Case "Seaglory"
                PortADist_X = 341
                PortADist_Y = 398

            Case "Tortuga"
                PortADist_X = 259
                PortADist_Y = 477

            Case "Tzogos"
                PortADist_X = 234
                PortADist_Y = 587

            Case "Aiora"
                PortADist_X = 453
                PortADist_Y = 577

            Case "Thorakas"
                PortADist_X = 590
                PortADist_Y = 393

            Case "Gasp"
                PortADist_X = 679
                PortADist_Y = 471

            Case "Neapolis"
                PortADist_X = 583
                PortADist_Y = 192

            Case "Caspian"
                PortADist_X = 678
                PortADist_Y = 253

            Case "Prote"
                PortADist_X = 761
                PortADist_Y = 168

            Case "Chalkos"
                PortADist_X = 902
                PortADist_Y = 116

            Case "Psaral"
                PortADist_X = 872
                PortADist_Y = 343

            Case "Akrotiri"
                PortADist_X = 888
                PortADist_Y = 587

        End Select

        Select Case PortBSelect.Text

            Case "Kanoni"
                PortBDist_X = 47
                PortBDist_Y = 202

            Case "Baramas"
                PortBDist_X = 141
                PortBDist_Y = 173

            Case "St.Martins"
                PortBDist_X = 169
                PortBDist_Y = 63

            Case "Pania"
                PortBDist_X = 362
                PortBDist_Y = 89

            Case "Regis"
                PortBDist_X = 437
                PortBDist_Y = 147

            Case "Gorum"
                PortBDist_X = 524
                PortBDist_Y = 100

            Case "New Land"
                PortBDist_X = 239
                PortBDist_Y = 303

            Case "Hannes"
                PortBDist_X = 674
                PortBDist_Y = 87

            Case "Vaasburg"
                PortBDist_X = 443
                PortBDist_Y = 274

            Case "Seaglory"
                PortBDist_X = 341
                PortBDist_Y = 398

            Case "Tortuga"
                PortBDist_X = 259
                PortBDist_Y = 477

            Case "Tzogos"
                PortBDist_X = 234
                PortBDist_Y = 587

            Case "Aiora"
                PortBDist_X = 453
                PortBDist_Y = 577

            Case "Thorakas"
                PortBDist_X = 590
                PortBDist_Y = 393

            Case "Gasp"
                PortBDist_X = 679
                PortBDist_Y = 471

            Case "Neapolis"
                PortBDist_X = 583
                PortBDist_Y = 192

            Case "Caspian"
                PortBDist_X = 678
                PortBDist_Y = 253

            Case "Prote"
                PortBDist_X = 761
                PortBDist_Y = 168

            Case "Chalkos"
                PortBDist_X = 902
                PortBDist_Y = 116

            Case "Psaral"
                PortBDist_X = 872
                PortBDist_Y = 343

            Case "Akrotiri"
                PortBDist_X = 888
                PortBDist_Y = 587

        End Select

        DiffX = Math.Abs(PortADist_X - PortBDist_X)
        DiffY = Math.Abs(PortADist_Y - PortBDist_Y)
        TotalDistance = DiffX + DiffY
        Distance = TotalDistance * Speed * 50

    End Sub

    ''' <summary>
    ''' Sets ShipSpeed and MaxCrew from the exact ship name; an unmatched name leaves both at their
    ''' previous values.
    ''' </summary>
    Sub ShipTypeCalculate()
        Select Case ShipSelect.Text
            Case "Howker"
                ShipSpeed = 21
                MaxCrew = 30
            Case "Cutter"
                ShipSpeed = 50
                MaxCrew = 25
            Case "Sloop"
                ShipSpeed = 40
                MaxCrew = 50
            Case "Fluyt"
                ShipSpeed = 11
                MaxCrew = 40
            Case "Sloop Of War"
                ShipSpeed = 45
                MaxCrew = 75
            Case "Galleon"
                ShipSpeed = 20
                MaxCrew = 60
            Case "Large Fluyt"
                ShipSpeed = 14
                MaxCrew = 60
            Case "Merchantman"
                ShipSpeed = 22
                MaxCrew = 75
            Case "Trade Galleon"
                ShipSpeed = 10
                MaxCrew = 60
            Case "Brigantine"
                ShipSpeed = 32
                MaxCrew = 100
            Case "Large Merchantman"
                ShipSpeed = 24
                MaxCrew = 100
            Case "Brig"
                ShipSpeed = 30
                MaxCrew = 125
            Case "Brig of War"
                ShipSpeed = 35
                MaxCrew = 150
            Case "War Galleon"
                ShipSpeed = 22
                MaxCrew = 150
            Case "Frigate"
                ShipSpeed = 44
                MaxCrew = 150
            Case "Flag Galleon"
                ShipSpeed = 25
                MaxCrew = 200
            Case "Large Frigate"
                ShipSpeed = 40
                MaxCrew = 250
            Case "Ship of the Line"
                ShipSpeed = 42
                MaxCrew = 250
            Case "Man of War"
                ShipSpeed = 35
                MaxCrew = 300
        End Select
    End Sub

    ''' <summary>
    ''' Applies modifiers in sequence: sails add 3% of base speed per sail, crew scales speed
    ''' between half and full, hammocks add 1% per unit, and FW minus CtS adds or removes 10% per
    ''' unit.
    ''' </summary>
    Sub ShipSpeedCalculate()

        Dim CrewQtyInt, HammocksNoInt, FWNoInt, CtSNoInt As Integer
        Dim Speed1, Speed2 As Decimal
        Dim SailsEffect As Integer
        ' Text boxes are converted implicitly to integers here, so non-numeric text raises a
        ' conversion error at these lines.
        SailsEffect = SailsNo.Text
        CrewQtyInt = CrewQty.Text
        HammocksNoInt = HammocksNo.Text
        FWNoInt = FWNo.Text
        CtSNoInt = CtSNo.Text


        Dim SpeedSails As Decimal = ShipSpeed + ((ShipSpeed * 3) * SailsEffect) / 100
        ' Crew factor runs from 0.5 (no crew) to 1 (full crew). Example: Cutter at speed 50 with
        ' 15 of 25 crew and no sails gives 50 * (0.6 + 1) / 2 = 40.
        Speed1 = SpeedSails * ((CrewQtyInt / MaxCrew) + 1) / 2
        Speed2 = Speed1 + ((Speed1 * HammocksNoInt) / 100)
        ' A net of one FW over CtS raises speed by 10%, so 40 becomes 44; a negative net lowers it
        ' the same way.
        FinalSpeed = Speed2 + (((Speed2 * (FWNoInt - CtSNoInt)) * 10) / 100)
    End Sub

    ''' <summary>
    ''' Needs Distance and FinalSpeed from the two earlier methods. Example: 61500 / 50 = 1230
    ''' seconds, which is 1230 / 86400 days, shown as 00:20:30.
    ''' </summary>
    Sub JourneyTimeCalculate()

        Dim SecTime As Decimal = Distance / FinalSpeed

        FinalTime = SecTime / 86400

        Dim TimeSpanOut As TimeSpan = TimeSpan.FromDays(FinalTime)

        ' Hours use the floored TotalHours, so whole days roll into the hour field (30 hours
        ' prints as "30"), while minutes and seconds stay 0 to 59.
        TravelTime = String.Format("{0}:{1}:{2}", Math.Floor(TimeSpanOut.TotalHours).ToString("00"), TimeSpanOut.Minutes.ToString("00"), TimeSpanOut.Seconds.ToString("00"))

    End Sub

    ''' <summary>
    ''' The guards are checked in order and only the first failing one is reported; the calculation
    ''' runs only when all of them pass.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If PortASelect.Text = PortBSelect.Text Then
            MsgBox("Please Select 2 Different Ports to Calculate Journey Time")
            PortBSelect.Focus()
        ElseIf ShipSelect.Text = "" Then
            MsgBox("Please Select A Ship")
            ShipSelect.Focus()
        ElseIf CrewQty.Text > MaxCrew Then
            MsgBox("Crew Exceedes Max Allowed Crew For This ship")
            CrewQty.Text = "0"
            CrewQty.Focus()
        Else
            ' Order matters: time is computed from the Distance and FinalSpeed fields that the two
            ' previous calls set.
            DistanceCalculate()
            ShipSpeedCalculate()
            JourneyTimeCalculate()
            JourneyTimeOut.Text = PortASelect.Text & " to " & PortBSelect.Text & " is: " & TravelTime
        End If

    End Sub

    ''' <summary>
    ''' Fills the crew box with the current limit, which is 0 until a ship has been applied through
    ''' the selector losing focus.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        CrewQty.Text = MaxCrew

    End Sub
    ''' <summary>
    ''' Passes a fixed web address to Process.Start so the system's default handler opens it.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Process.Start("http://s2.piratesglory.com/show_char.php?feed=10000")
    End Sub
End Class
