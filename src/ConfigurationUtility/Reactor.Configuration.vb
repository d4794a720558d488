' Drives the relay controller's configuration form. It moves a 256-byte EEPROM buffer between
' files, the controller and the on-screen controls, sends manual relay commands, and polls the
' analog inputs while the Inputs tab is open. Each save path first runs Interface_to_EEPROM so the
' buffer matches the screen, then copies the bytes into an ALDAVOLib.EEPROMIO object, which does
' the file dialog or the sixteen-block chip transfer. Each load path fills the EEPROM array and
' then calls EEPROM_to_Interface, so that array is the state every step shares. Polling runs on a
' worker thread governed by the isInputSelected flag and hands its readings to the UI thread
' through BeginInvoke.
Namespace ConfigurationUtility
Partial Public Class Reactor
    Inherits System.Windows.Forms.Form

#Region "FULL INTERFACE"
    ''' <summary>
    ''' Shows all eight input rows and all sixteen output rows, then refills the four rotation lists
    ''' with seventeen entries each and selects the first; Narrow_Interface is the call that hides
    ''' rows again.
    ''' </summary>
    Sub Full_Interface()
        InputConfiguration1.Visible = True
        InputConfiguration2.Visible = True
        InputConfiguration3.Visible = True
        InputConfiguration4.Visible = True
        InputConfiguration5.Visible = True
        InputConfiguration6.Visible = True
        InputConfiguration7.Visible = True
        InputConfiguration8.Visible = True

        OutputConfiguration1.Visible = True
        OutputConfiguration2.Visible = True
        OutputConfiguration3.Visible = True
        OutputConfiguration4.Visible = True
        OutputConfiguration5.Visible = True
        OutputConfiguration6.Visible = True
        OutputConfiguration7.Visible = True
        OutputConfiguration8.Visible = True
        OutputConfiguration9.Visible = True
        OutputConfiguration10.Visible = True
        OutputConfiguration11.Visible = True
        OutputConfiguration12.Visible = True
        OutputConfiguration13.Visible = True
        OutputConfiguration14.Visible = True
        OutputConfiguration15.Visible = True
        OutputConfiguration16.Visible = True

        ' Clearing before adding keeps each list at exactly seventeen entries however many times
        ' this runs, and SelectedIndex 0 then picks "1-Count Rotation".
        RotationConfiguration1.RotationCount.Items.Clear()
        RotationConfiguration1.RotationCount.Items.Add("1-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("2-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("3-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("4-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("5-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("6-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("7-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("8-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("9-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("10-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("11-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("12-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("13-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("14-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("15-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("16-Count Rotation")
        RotationConfiguration1.RotationCount.Items.Add("17-Count Rotation")
        RotationConfiguration1.RotationCount.SelectedIndex = 0

        RotationConfiguration2.RotationCount.Items.Clear()
        RotationConfiguration2.RotationCount.Items.Add("1-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("2-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("3-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("4-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("5-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("6-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("7-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("8-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("9-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("10-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("11-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("12-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("13-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("14-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("15-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("16-Count Rotation")
        RotationConfiguration2.RotationCount.Items.Add("17-Count Rotation")
        RotationConfiguration2.RotationCount.SelectedIndex = 0

        RotationConfiguration3.RotationCount.Items.Clear()
        RotationConfiguration3.RotationCount.Items.Add("1-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("2-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("3-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("4-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("5-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("6-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("7-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("8-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("9-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("10-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("11-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("12-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("13-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("14-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("15-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("16-Count Rotation")
        RotationConfiguration3.RotationCount.Items.Add("17-Count Rotation")
        RotationConfiguration3.RotationCount.SelectedIndex = 0

        RotationConfiguration4.RotationCount.Items.Clear()
        RotationConfiguration4.RotationCount.Items.Add("1-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("2-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("3-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("4-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("5-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("6-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("7-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("8-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("9-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("10-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("11-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("12-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("13-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("14-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("15-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("16-Count Rotation")
        RotationConfiguration4.RotationCount.Items.Add("17-Count Rotation")
        RotationConfiguration4.RotationCount.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The counterpart of Full_Interface: shows the inputs and outputs up to the counts chosen in
    ''' TotalInputs and TotalRelays and hides the rest.
    ''' </summary>
    Sub Narrow_Interface()
        ' Val reads the leading number from the box's text and yields 0 when there is none, so
        ' empty or non-numeric text hides every row; for example "3" leaves InputConfiguration1 to
        ' 3 shown and 4 to 8 hidden.
        Dim inputCount As Integer = CInt(Val(TotalInputs.Text))
        Dim relayCount As Integer = CInt(Val(TotalRelays.Text))
        Dim inputs() As InputConfiguration = InputRows()
        Dim outputs() As OutputConfiguration = OutputRows()
        ' Row n, counted from zero, stays visible only while n is below the count, so a count
        ' larger than the array shows every row.
        For n As Integer = 0 To inputs.Length - 1
            inputs(n).Visible = n < inputCount
        Next
        For n As Integer = 0 To outputs.Length - 1
            outputs(n).Visible = n < relayCount
        Next
    End Sub

    ''' <summary>
    ''' The array order decides which row each index in Narrow_Interface refers to, so index 0 is
    ''' InputConfiguration1.
    ''' </summary>
    Private Function InputRows() As InputConfiguration()
        Return {InputConfiguration1, InputConfiguration2, InputConfiguration3, InputConfiguration4, InputConfiguration5, InputConfiguration6, InputConfiguration7, InputConfiguration8}
    End Function

    ''' <summary>
    ''' Follows the same ordering rule as InputRows, for the sixteen output rows.
    ''' </summary>
    Private Function OutputRows() As OutputConfiguration()
        Return {OutputConfiguration1, OutputConfiguration2, OutputConfiguration3, OutputConfiguration4, OutputConfiguration5, OutputConfiguration6, OutputConfiguration7, OutputConfiguration8, OutputConfiguration9, OutputConfiguration10, OutputConfiguration11, OutputConfiguration12, OutputConfiguration13, OutputConfiguration14, OutputConfiguration15, OutputConfiguration16}
    End Function
#End Region
#Region "LOAD AND SAVE EEPROM"
    ''' <summary>
    ''' Loads a saved file into the shared EEPROM buffer and shows it; if the dialog does not return
    ''' True, nothing changes.
    ''' </summary>
    Private Sub LoadEEPROM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadEEPROM.Click
        Dim eepromCopy As New ALDAVOLib.EEPROMIO
        If eepromCopy.LoadDialog = True Then
            Dim x As Integer = 0
            ' The Do...Loop While body runs before the test, so x takes 0 through 255 and all 256
            ' bytes are copied.
            Do
                EEPROM(x) = eepromCopy.EEPROM(x)
                x += 1
            Loop While x <= 255
            ' When the loaded bytes cannot be shown, the buffer is zeroed and shown again, so the
            ' screen is rebuilt from zeros instead of the rejected file; the second
            ' EEPROM_to_Interface is outside the Try, so an exception from it reaches the caller.
            Try
                Call EEPROM_to_Interface()
            Catch ex As Exception
                MsgBox("The file you have selected is not compatible with the controller you are using.")
                x = 0
                Do
                    EEPROM(x) = 0
                    x += 1
                Loop While x <= 255
                Call EEPROM_to_Interface()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Nothing is saved while the controller connection reports IsOpen = 0.
    ''' </summary>
    Private Sub SaveEEPROM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveEEPROM.Click
        If ALDAVO1.IsOpen = 0 Then
            Exit Sub
        End If
        ' Interface_to_EEPROM must run before the copy so the file gets the values now on screen
        ' rather than whatever was last loaded.
        Call Interface_to_EEPROM()
        Dim eepromCopy As New ALDAVOLib.EEPROMIO
        Dim x As Integer = 0
        Do
            eepromCopy.EEPROM(x) = EEPROM(x)
            x += 1
        Loop While x <= 255
        eepromCopy.SaveDialog()
    End Sub

    ''' <summary>
    ''' Writes the screen's configuration to the controller only when Test_For_Configuration_Mode
    ''' returns True; otherwise the click does nothing.
    ''' </summary>
    Private Sub SaveEEPROMtoChip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveEEPROMtoChip.Click
        If ALDAVOLib.DeviceInitialization.Test_For_Configuration_Mode(ALDAVO1) = True Then
            ' Both write buttons stay disabled until all sixteen blocks have been attempted, so a
            ' second write cannot be started from this form partway through.
            SetNew.Enabled = False
            SaveEEPROMtoChip.Enabled = False
            Progress.Visible = True
            Call Interface_to_EEPROM()
            Dim eepromCopy As New ALDAVOLib.EEPROMIO
            Dim x As Integer = 0
            Do
                eepromCopy.EEPROM(x) = EEPROM(x)
                x += 1
            Loop While x <= 255
            ' Blocks 0 to 15 are sent in order. A block whose To_Chip call returns False leaves
            ' the progress bar where it was, and the loop still goes on to the next block; the
            ' user is told at the end.
            Dim failed As Boolean = False
            ' y is a Byte that counts block indexes 0 to 15, the same range the read loop in
            ' LoadEEPROMfromChip_SUB uses.
            Dim y As Byte = 0
            Do
                If eepromCopy.To_Chip(ALDAVO1, y) = True Then
                    Progress.Value = y
                Else
                    failed = True
                End If
                y += 1
            Loop While y <= 15
            Progress.Visible = False
            If failed Then MsgBox("The controller did not take the whole configuration, please save it again.")
            SaveEEPROMtoChip.Enabled = True
            SetNew.Enabled = True


        End If
    End Sub

    ''' <summary>
    ''' The click only forwards to LoadEEPROMfromChip_SUB, which is public, so other code can start
    ''' the same chip read without a click.
    ''' </summary>
    Public Sub LoadEEPROMfromChip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadEEPROMfromChip.Click
        LoadEEPROMfromChip_SUB()
    End Sub
    Public Sub LoadEEPROMfromChip_SUB()
        ' The button stays disabled for the whole read and is enabled again both on the failure
        ' exit and at the normal end.
        LoadEEPROMfromChip.Enabled = False
        Progress.Visible = True
        Dim eepromCopy As New ALDAVOLib.EEPROMIO
        Dim y As Byte = 0
        Do
            ' A failed block read stops the load with a message; no later block is read and the
            ' buffer is not touched.
            If eepromCopy.From_Chip(ALDAVO1, y) = True Then
                Progress.Value = y
            Else
                MsgBox("The configuration could not be read from the controller, please try again.")
                Progress.Visible = False
                LoadEEPROMfromChip.Enabled = True
                Exit Sub
            End If
            y += 1
        Loop While y <= 15
        ' The shared buffer is filled only after all sixteen reads have returned True, and
        ' EEPROM_to_Interface then shows the new bytes.
        Dim x As Integer = 0
        Do
            EEPROM(x) = eepromCopy.EEPROM(x)
            x += 1
        Loop While x <= 255
        Progress.Visible = False
        Call EEPROM_to_Interface()
        LoadEEPROMfromChip.Enabled = True
    End Sub
    ''' <summary>
    ''' Reveals GroupBox17 and enables the TotalInputs and TotalRelays boxes, whose text
    ''' Narrow_Interface reads.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        GroupBox17.Visible = True
        TotalInputs.Enabled = True
        TotalRelays.Enabled = True


    End Sub
#End Region
#Region "Full Interface"
    Private Sub ADVANCED_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADVANCED.Click
    End Sub
#End Region
#Region "INPUT STORAGE NUMBER"
    Private Sub TotalInputs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalInputs.SelectedIndexChanged

    End Sub

#End Region
#Region "STORE PROTECTED"
    ''' <summary>
    ''' Writes the screen's configuration through To_Chip_PROTECTED with 15 as its second argument;
    ''' unlike SaveEEPROMtoChip_Click, there is no configuration-mode test, progress bar or button
    ''' disabling here.
    ''' </summary>
    Private Sub StoreProtected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreProtected.Click
        Call Interface_to_EEPROM()
        Dim eepromCopy As New ALDAVOLib.EEPROMIO
        Dim x As Integer = 0
        Do
            eepromCopy.EEPROM(x) = EEPROM(x)
            x += 1
        Loop While x <= 255
        If eepromCopy.To_Chip_PROTECTED(ALDAVO1, 15) = True Then


        End If
    End Sub
#End Region

    ''' <summary>
    ''' Each RON button's Tag holds its number, and the command's second byte is that number plus 8,
    ''' so a tag of 3 sends 11; TurnOffRelay sends the tag itself.
    ''' </summary>
    Private Sub TurnOnOverride(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RON1.Click, RON2.Click, _
        RON3.Click, RON4.Click, RON5.Click, RON6.Click, RON7.Click, RON8.Click
        Dim ID As Integer = GetIndexFromTag(sender)
        Me.WriteBytes(2, New Byte() {&HFE, ID + 8})

    End Sub

    ''' <summary>
    ''' Reads the control's Tag as text and parses it as an integer; a missing or non-numeric Tag
    ''' makes Integer.Parse throw out of the handler that called it.
    ''' </summary>
    Private Function GetIndexFromTag(ByVal sender As Object) As Integer
        Dim btn As Control = CType(sender, Control)
        Dim myTag As String = btn.Tag
        Dim relayNumber As Integer = Integer.Parse(myTag)
        Return relayNumber

    End Function

    ''' <summary>
    ''' Sends the tag number unchanged as the second byte, while the RON button with the same tag
    ''' sends that number plus 8.
    ''' </summary>
    Private Sub TurnOffRelay(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ROFF1.Click, ROFF2.Click, _
        ROFF3.Click, ROFF4.Click, ROFF5.Click, ROFF6.Click, ROFF7.Click, ROFF8.Click
        Dim ID As Integer = GetIndexFromTag(sender)
        Me.WriteBytes(2, New Byte() {&HFE, ID})

    End Sub


    ''' <summary>
    ''' Sends a three-byte command whose last byte is the button's tag; Purge runs before the write,
    ''' and the thread pauses 2 milliseconds afterwards.
    ''' </summary>
    Private Sub ReturnControlToReactor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUTO1.Click, AUTO2.Click, _
        AUTO3.Click, AUTO4.Click, AUTO5.Click, AUTO6.Click, AUTO7.Click, AUTO8.Click
        Dim ID As Integer = GetIndexFromTag(sender)
        Me.ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&H40, &H0, ID})
        Threading.Thread.Sleep(2)

    End Sub

#Region "MultiTab And Input Configuration"
    ''' <summary>
    ''' tagIndex 0 to 7 picks MultiEvent1 to MultiEvent8. When the selected id is 35, that panel is
    ''' shown after CheckTabPages; any other id hides it, so each input row controls only its own
    ''' panel.
    ''' </summary>
    Private Sub AdvancedEventHandler(ByVal sender As System.Object, ByVal id As Integer) Handles InputConfiguration1.ItemSelectedIndex, InputConfiguration2.ItemSelectedIndex, InputConfiguration3.ItemSelectedIndex, InputConfiguration4.ItemSelectedIndex, _
      InputConfiguration5.ItemSelectedIndex, InputConfiguration6.ItemSelectedIndex, InputConfiguration7.ItemSelectedIndex _
        , InputConfiguration8.ItemSelectedIndex
        Dim tagIndex As Integer = GetIndexFromTag(sender)
        If tagIndex = 0 Then
            ' In this single-line If, both statements after Then run when id is 35; otherwise only
            ' the Visible = False after Else runs.
            If id = 35 Then CheckTabPages() : Me.MultiEvent1.Visible = True Else Me.MultiEvent1.Visible = False

        End If
        If tagIndex = 1 Then
            If id = 35 Then CheckTabPages() : Me.MultiEvent2.Visible = True Else Me.MultiEvent2.Visible = False
        End If
        If tagIndex = 2 Then
            If id = 35 Then CheckTabPages() : Me.MultiEvent3.Visible = True Else Me.MultiEvent3.Visible = False
        End If
        If tagIndex = 3 Then
            If id = 35 Then CheckTabPages() : Me.MultiEvent4.Visible = True Else Me.MultiEvent4.Visible = False
        End If
        If tagIndex = 4 Then
            If id = 35 Then CheckTabPages() : Me.MultiEvent5.Visible = True Else Me.MultiEvent5.Visible = False
        End If
        If tagIndex = 5 Then
            If id = 35 Then CheckTabPages() : Me.MultiEvent6.Visible = True Else Me.MultiEvent6.Visible = False
        End If
        If tagIndex = 6 Then
            If id = 35 Then CheckTabPages() : Me.MultiEvent7.Visible = True Else Me.MultiEvent7.Visible = False
        End If
        If tagIndex = 7 Then
            If id = 35 Then CheckTabPages() : Me.MultiEvent8.Visible = True Else Me.MultiEvent8.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Adds hiddenPage only while Config has fewer than six tabs, so repeated id-35 selections add
    ''' it once: at five tabs the first call brings the count to six, and later calls do nothing.
    ''' </summary>
    Private Sub CheckTabPages()
        If Config.TabPages.Count < 6 Then
            Config.TabPages.Add(Me.hiddenPage)
        End If
    End Sub

#End Region

#Region "Thread Handlers"
    ''' <summary>
    ''' A delegate type with the same signature as UpdateAnalogPivotValue, so that method can queue
    ''' itself onto the UI thread.
    ''' </summary>
    Private Delegate Sub _UpdateAnalogPivotValue(ByVal analogValue() As Byte, ByVal pivotValue() As Byte)
    Private Sub UpdateAnalogPivotValue(ByVal analogValue() As Byte, ByVal pivotValue() As Byte)
        ' When called from the polling thread, the method re-queues itself with BeginInvoke and
        ' returns at once without waiting; the Else branch runs on the UI thread, where the
        ' controls may be touched.
        If Me.InvokeRequired = True Then
            Dim d As New _UpdateAnalogPivotValue(AddressOf UpdateAnalogPivotValue)
            Me.BeginInvoke(d, New Object() {analogValue, pivotValue})
        Else
            ' Index n of each array goes to AnalogPivot n+1, so both arrays need at least eight
            ' entries.
            AnalogPivot1.AnalogValue = analogValue(0)
            AnalogPivot2.AnalogValue = analogValue(1)
            AnalogPivot3.AnalogValue = analogValue(2)
            AnalogPivot4.AnalogValue = analogValue(3)
            AnalogPivot5.AnalogValue = analogValue(4)
            AnalogPivot6.AnalogValue = analogValue(5)
            AnalogPivot7.AnalogValue = analogValue(6)
            AnalogPivot8.AnalogValue = analogValue(7)

            AnalogPivot1.PivotValue = pivotValue(0)
            AnalogPivot2.PivotValue = pivotValue(1)
            AnalogPivot3.PivotValue = pivotValue(2)
            AnalogPivot4.PivotValue = pivotValue(3)
            AnalogPivot5.PivotValue = pivotValue(4)
            AnalogPivot6.PivotValue = pivotValue(5)
            AnalogPivot7.PivotValue = pivotValue(6)
            AnalogPivot8.PivotValue = pivotValue(7)

            ' Input 8's reading is scaled from 0–255 to 0–5 volts, multiplied by 19.5 and
            ' converted to Fahrenheit; a reading of 128 gives about 2.51, then 48.9 Celsius and
            ' 120.1 Fahrenheit.
            Dim analogT As Integer = analogValue(7)
            ' Off is added to the Celsius value and is 0 here, so it leaves the result unchanged.
            Dim Off As Double = 0
            'CALCULATE TEMPERATURE...
            Dim tempV As Double = (5 * analogT / 255)
            Dim TempC As Double = ((tempV * 19.5) + Off)
            ' The "F01" format gives one decimal place, as in the 48.9 and 120.1 of the example
            ' above.
            Dim strC As String = TempC.ToString("F01")
            Dim tempF As Double = (TempC * 1.8 + 32)
            Dim strf As String = tempF.ToString("F01")
            PivotTempLabel.Text = "If using a temperature sensor on input 8, the temperature would be: " & _
                strf & " Degrees Fahrenheit or: " & strC & " Celsius."
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker that Config_SelectedIndexChanged starts and repeats about once a second
    ''' while isInputSelected is True; the flag is checked only at the top of each pass, so leaving
    ''' the tab ends the loop after the current pass.
    ''' </summary>
    Private Sub UpdateAnalogPivotThread()
        ' The arrays are created once, outside the loop, so a read that throws leaves the previous
        ' pass's value in place, which is 0 before any success.
        Dim analog(8) As Byte
        Dim pivot(8) As Byte
        While isInputSelected
            ' A failure in any analog read skips the remaining reads of that group, and the error
            ' is discarded so polling carries on.
            Try
                analog(0) = ALDAVO1.ProXR.AD8.Read8BitsValue(0)
                analog(1) = ALDAVO1.ProXR.AD8.Read8BitsValue(1)
                analog(2) = ALDAVO1.ProXR.AD8.Read8BitsValue(2)
                analog(3) = ALDAVO1.ProXR.AD8.Read8BitsValue(3)
                analog(4) = ALDAVO1.ProXR.AD8.Read8BitsValue(4)
                analog(5) = ALDAVO1.ProXR.AD8.Read8BitsValue(5)
                analog(6) = ALDAVO1.ProXR.AD8.Read8BitsValue(6)
                analog(7) = ALDAVO1.ProXR.AD8.Read8BitsValue(7)
            Catch

            End Try
            Try
                ' Each pivot value is requested with its own command whose second byte is &H96
                ' plus the index, from &H96 for index 0 to &H9D for index 7, and the reply byte is
                ' read straight after.
                For index As Integer = 0 To 7
                    ALDAVO1.WriteBytes(New Byte() {&H40, &H96 + index})
                    pivot(index) = ALDAVO1.ReadByte
                Next
            Catch

            End Try
            ' The same two arrays are handed to the UI on every pass.
            UpdateAnalogPivotValue(analog, pivot)
            Threading.Thread.Sleep(1000)
        End While
    End Sub

#End Region

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


    End Sub

    ''' <summary>
    ''' Only the RelayTimerConfig tab runs CheckTaraListTime and enables timerUpdateTimer; selecting
    ''' any other tab disables it.
    ''' </summary>
    Private Sub Config_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Config.SelectedIndexChanged
        If Config.SelectedTab Is RelayTimerConfig Then
            CheckTaraListTime()
            timerUpdateTimer.Enabled = True
        Else
            timerUpdateTimer.Enabled = False
        End If


        ' A switch to the Inputs tab starts a polling thread unless the last one is still running;
        ' setting the flag again keeps that one polling. Leaving the tab clears the flag that ends
        ' the loop.
        If Config.SelectedTab Is Inputs Then
            isInputSelected = True
            If inputThread Is Nothing OrElse Not inputThread.IsAlive Then
                inputThread = New System.Threading.Thread(AddressOf UpdateAnalogPivotThread)
                inputThread.Start()
            End If
        Else
            isInputSelected = False
        End If

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Me.WriteBytes(2, New Byte() {&H40, &HF6})
    End Sub

    ''' <summary>
    ''' Builds a default configuration and writes it to the controller, but only when
    ''' Test_For_Configuration_Mode returns True.
    ''' </summary>
    Private Sub SetNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetNew.Click
        If ALDAVOLib.DeviceInitialization.Test_For_Configuration_Mode(ALDAVO1) = True Then
            Dim address As Integer = 0
            ' Clears addresses 0 to 239 only; bytes 240 to 255 keep their earlier values.
            Do
                EEPROM(address) = 0
                address += 1
            Loop While address <= 239


            ' Starting at 3 and stepping by 6, the loop writes the pairs at 3–4, 9–10, 15–16,
            ' 21–22, 27–28, 33–34, 39–40 and 45–46; after 45 the counter becomes 51 and the Until
            ' test ends the loop, eight pairs in all.
            Dim handsoffrelays As Integer = 3
            Do

                EEPROM(handsoffrelays) = &H80
                EEPROM(handsoffrelays + 1) = &HD2
                handsoffrelays = handsoffrelays + 6
            Loop Until handsoffrelays > 45
            EEPROM(194) = &HFF


            ' The defaults go to the screen first and are then read back by Interface_to_EEPROM,
            ' so what gets written is the buffer as the interface rebuilds it.
            Call EEPROM_to_Interface()

            SetNew.Enabled = False
            SaveEEPROMtoChip.Enabled = False
            Progress.Visible = True
            Call Interface_to_EEPROM()
            Dim eepromtosave As New ALDAVOLib.EEPROMIO
            Dim x As Integer = 0
            Do
                eepromtosave.EEPROM(x) = EEPROM(x)
                x += 1
            Loop While x <= 255
            Dim y As Byte = 0
            ' Performs the same sixteen-block write as SaveEEPROMtoChip_Click, but a block that
            ' returns False only leaves the progress bar where it was, and no message is shown.
            Do
                If eepromtosave.To_Chip(ALDAVO1, y) = True Then
                    Progress.Value = y
                End If
                y += 1
            Loop While y <= 15
            Progress.Visible = False
            SaveEEPROMtoChip.Enabled = True
            SetNew.Enabled = True
        End If

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

    End Sub

    ''' <summary>
    ''' Purges the connection, then sends a two-byte command with 1 as WriteBytes' first argument,
    ''' where the other commands here pass 2.
    ''' </summary>
    Private Sub btnReturnAllRelays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnAllRelays.Click
        ALDAVO1.Purge()
        Me.WriteBytes(1, New Byte() {&H40, &H1})
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&HFE, 42, &H0})
    End Sub

#Region "Manual Status Checks"
    ''' <summary>
    ''' Requests one status byte and shows bit n on the label numbered 7+n, bit 0 on Label7 through
    ''' bit 7 on Label14, red for a set bit and light steel blue for a clear one; a status of 5
    ''' turns Label7 and Label9 red and the rest blue.
    ''' </summary>
    Private Sub btnGetStatusOfAllRelays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetStatusOfAllRelays.Click
        Dim status As Integer
        ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&HFE, &H18})
        status = ALDAVO1.ReadByte()
        ' Only a value from 0 to 255 updates the labels; any other value leaves them as they were.
        If status >= 0 And status <= 255 Then
            If (status And 1) = 1 Then
                Label7.Text = "ON"
                Label7.BackColor = Color.Red
            Else
                Label7.Text = "OFF"
                Label7.BackColor = Color.LightSteelBlue
            End If

            If (status And 2) = 2 Then
                Label8.Text = "ON"
                Label8.BackColor = Color.Red
            Else
                Label8.Text = "OFF"
                Label8.BackColor = Color.LightSteelBlue
            End If

            If (status And 4) = 4 Then
                Label9.Text = "ON"
                Label9.BackColor = Color.Red
            Else
                Label9.Text = "OFF"
                Label9.BackColor = Color.LightSteelBlue
            End If

            If (status And 8) = 8 Then
                Label10.Text = "ON"
                Label10.BackColor = Color.Red
            Else
                Label10.Text = "OFF"
                Label10.BackColor = Color.LightSteelBlue
            End If

            If (status And 16) = 16 Then
                Label11.Text = "ON"
                Label11.BackColor = Color.Red
            Else
                Label11.Text = "OFF"
                Label11.BackColor = Color.LightSteelBlue
            End If

            If (status And 32) = 32 Then
                Label12.Text = "ON"
                Label12.BackColor = Color.Red
            Else
                Label12.Text = "OFF"
                Label12.BackColor = Color.LightSteelBlue
            End If

            If (status And 64) = 64 Then
                Label13.Text = "ON"
                Label13.BackColor = Color.Red
            Else
                Label13.Text = "OFF"
                Label13.BackColor = Color.LightSteelBlue
            End If

            If (status And 128) = 128 Then
                Label14.Text = "ON"
                Label14.BackColor = Color.Red
            Else
                Label14.Text = "OFF"
                Label14.BackColor = Color.LightSteelBlue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the same request as btnGetStatusOfAllRelays_Click but updates only Label7 from bit 0;
    ''' Button13 to Button19 do likewise for bits 1 to 7 and Label8 to Label14.
    ''' </summary>
    Private Sub GetStatus1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetStatus1.Click
        Dim status As Integer
        ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&HFE, &H18})
        status = ALDAVO1.ReadByte()
        If status >= 0 And status <= 255 Then
            If (status And 1) = 1 Then
                Label7.Text = "ON"
                Label7.BackColor = Color.Red
            Else
                Label7.Text = "OFF"
                Label7.BackColor = Color.LightSteelBlue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tests bit 1, value 2, of the full status byte and updates only Label8.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim status As Integer
        ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&HFE, &H18})
        status = ALDAVO1.ReadByte()
        If status >= 0 And status <= 255 Then

            If (status And 2) = 2 Then
                Label8.Text = "ON"
                Label8.BackColor = Color.Red
            Else
                Label8.Text = "OFF"
                Label8.BackColor = Color.LightSteelBlue
            End If
        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim status As Integer
        ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&HFE, &H18})
        status = ALDAVO1.ReadByte()
        If status >= 0 And status <= 255 Then

            If (status And 4) = 4 Then
                Label9.Text = "ON"
                Label9.BackColor = Color.Red
            Else
                Label9.Text = "OFF"
                Label9.BackColor = Color.LightSteelBlue
            End If
        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim status As Integer
        ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&HFE, &H18})
        status = ALDAVO1.ReadByte()
        If status >= 0 And status <= 255 Then

            If (status And 8) = 8 Then
                Label10.Text = "ON"
                Label10.BackColor = Color.Red
            Else
                Label10.Text = "OFF"
                Label10.BackColor = Color.LightSteelBlue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tests bit 4, value 16, of the full status byte and updates only Label11.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim status As Integer
        ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&HFE, &H18})
        status = ALDAVO1.ReadByte()
        If status >= 0 And status <= 255 Then

            If (status And 16) = 16 Then
                Label11.Text = "ON"
                Label11.BackColor = Color.Red
            Else
                Label11.Text = "OFF"
                Label11.BackColor = Color.LightSteelBlue
            End If
        End If
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim status As Integer
        ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&HFE, &H18})
        status = ALDAVO1.ReadByte()
        If status >= 0 And status <= 255 Then

            If (status And 32) = 32 Then
                Label12.Text = "ON"
                Label12.BackColor = Color.Red
            Else
                Label12.Text = "OFF"
                Label12.BackColor = Color.LightSteelBlue
            End If
        End If
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim status As Integer
        ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&HFE, &H18})
        status = ALDAVO1.ReadByte()
        If status >= 0 And status <= 255 Then

            If (status And 64) = 64 Then
                Label13.Text = "ON"
                Label13.BackColor = Color.Red
            Else
                Label13.Text = "OFF"
                Label13.BackColor = Color.LightSteelBlue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tests bit 7, value 128, of the full status byte and updates only Label14.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Dim status As Integer
        ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&HFE, &H18})
        status = ALDAVO1.ReadByte()
        If status >= 0 And status <= 255 Then

            If (status And 128) = 128 Then
                Label14.Text = "ON"
                Label14.BackColor = Color.Red
            Else
                Label14.Text = "OFF"
                Label14.BackColor = Color.LightSteelBlue
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Sends the spinner's value as the command's third byte on each change; the Decimal is
    ''' narrowed to Byte in the array literal, so a value outside 0 to 255 throws instead of being
    ''' sent.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        NumericUpDown1.Refresh()
        ALDAVO1.Purge()
        Me.WriteBytes(2, New Byte() {&HFE, &H28, NumericUpDown1.Value})

    End Sub

    ''' <summary>
    ''' SelectedIndex is -1 when nothing is chosen, so nothing is sent in that case; otherwise the
    ''' zero-based index becomes the third byte.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        If ComboBox1.SelectedIndex >= 0 Then
            ALDAVO1.Purge()
            Me.WriteBytes(2, New Byte() {&H40, &H2, ComboBox1.SelectedIndex})
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        DefSecond.Value = 363

    End Sub

End Class
End Namespace
