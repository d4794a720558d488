' Connects the form to the controller and fills in its identification fields. Talk first confirms
' the serial link, which enables or disables the EEPROM save and load buttons. It then loads the
' EEPROM to set the input and relay counts and sends an identify command. The four reply bytes are
' turned into display text for model, interface and two numeric fields, with EEPROM byte 244
' refining the model name.
Imports ALDAVO
Imports ALDAVOLib
Imports ALDAVOLib.DeviceInitialization

Namespace ConfigurationUtility
Partial Public Class Reactor
    Inherits System.Windows.Forms.Form

#Region "Talk()"
    ''' <summary>
    ''' Returns True once identification finishes, and False if no link is found or any exception
    ''' occurs.
    ''' </summary>
    Function Talk() As Boolean
        Try
            'Figuring our if this device is connected correctly
            If Discover_Baud_Rate(ALDAVO1) Then
                Status1.Text = "Connected to Controller"
                ' End stops the whole application, not just this method, when the controller fails
                ' the compatibility check.
                If Not Test_Compatibility(ALDAVO1) Then
                    End
                End If
                Retry.Visible = False
                SaveEEPROMtoChip.Enabled = True
                LoadEEPROMfromChip.Enabled = True
            Else
                Status1.Text = "Warning: Unable to Communicate with Controller"
                ' Closes the port and shows Retry so another attempt can start from a closed port.
                ALDAVO1.SerialPort.Close()
                Retry.Visible = True
                SaveEEPROMtoChip.Enabled = False
                LoadEEPROMfromChip.Enabled = False
                Return False
            End If
            '********************************************************
            'Then we need to get model identifiers just to be sure
            hiddenPage = ADVANCED
            ' The reference is kept in hiddenPage before removal, so the Advanced tab is not lost
            ' when it leaves the tab control.
            Config.TabPages.Remove(ADVANCED)

            TotalInputs.Visible = True
            TotalRelays.Visible = True
            TotalInputs.Enabled = True
            TotalRelays.Enabled = True

            ' Sets default counts before the EEPROM load, so the combo boxes hold valid selections
            ' even if loading fails.
            TotalInputs.SelectedIndex = 2
            TotalRelays.SelectedIndex = 3

            LoadEEPROMfromChip_SUB()
            ' If EEPROM 240 or 241 holds an index outside the list, setting SelectedIndex throws,
            ' and the catch restores the defaults of 2 and 3.
            Try
                TotalInputs.SelectedIndex = EEPROM(240)
                TotalRelays.SelectedIndex = EEPROM(241)
            Catch
                TotalInputs.SelectedIndex = 2
                TotalRelays.SelectedIndex = 3
            End Try

            ' Locked after loading, so the counts shown are the ones read from the controller.
            TotalInputs.Enabled = False
            TotalRelays.Enabled = False

            ' After this command the controller's reply is read as four single bytes, in the order
            ' model, interface, then the two numeric fields.
            WriteBytes(1, &HFE, &HF6)
            System.Threading.Thread.Sleep(1)
            Dim ID1type As Integer = ALDAVO1.ReadByte
            Dim ID2type As Integer = ALDAVO1.ReadByte
            Dim ID3type As Integer = ALDAVO1.ReadByte()
            Dim ID4type As Integer = ALDAVO1.ReadByte()

            ' Each label starts as "Error" and keeps it when its byte matches none of the cases
            ' below.
            ID1.Text = "Error"
            ID2.Text = "Error"
            ID3.Text = "Error"
            ID4.Text = "Error"

            If ID1type = 1 Then ID1.Text = "ProXR"
            If ID1type = 2 Then ID1.Text = "ProXR + AD8"
            If ID1type = 3 Then ID1.Text = "ProXR + POT"
            If ID1type = 4 Then ID1.Text = "ProXR + AD1216"
            If ID1type = 5 Then ID1.Text = "ProXR + USCS"
            If ID1type = 6 Then ID1.Text = "ProXR + UXP"
            If ID1type = 7 Then ID1.Text = "ProXR + PWM12"
            If ID1type = 8 Then ID1.Text = "LCD"
            If ID1type = 253 Then ID1.Text = "ProXR + Motion"
            If ID1type = 252 Then ID1.Text = "ProXR + Keypad"
            If ID1type = 128 Then ID1.Text = "W + R1/R2"

            ' The LCD button is shown only when GetBit reports bit 3 of the model byte as 1.
            If ALDAVOLib.Math.GetBit(CByte(ID1type), 3) = 1 Then
                btnLCDScreen.Visible = True
            Else
                btnLCDScreen.Visible = False
            End If

            If ID1type >= 64 And ID1type <= 69 Then
                ' For model bytes 64 to 69, the name comes from EEPROM 244 instead. For example,
                ' 0x42 minus 0x40 gives 2, which shows "Reactor + TARALIST".
                If EEPROM(244) - &H40 = 0 Then ID1.Text = "Reactor Series"
                If EEPROM(244) - &H40 = 1 Then ID1.Text = "TARALIST"
                If EEPROM(244) - &H40 = 2 Then ID1.Text = "Reactor + TARALIST"
                If EEPROM(244) - &H40 = 3 Then ID1.Text = "Key Fob + Reactor"
                If EEPROM(244) - &H40 = 4 Then ID1.Text = "Key Fob + Reactor + TARA"
                If EEPROM(244) - &H40 = 5 Then ID1.Text = "VIO65"
            End If

            If ID2type = 0 Then ID2.Text = "RS-232 115.2K Baud"
            If ID2type = 1 Then ID2.Text = "USB"
            If ID2type = 2 Then ID2.Text = "ZigBee"
            If ID2type = 3 Then ID2.Text = "Ethernet"
            If ID2type = 4 Then ID2.Text = "802.11b Wi-Fi"
            If ID2type = 5 Then ID2.Text = "Bluetooth"
            If ID2type = 6 Then ID2.Text = "Fiber Optic"
            If ID2type = 7 Then ID2.Text = "ZB Mesh"
            If ID2type = 8 Then ID2.Text = "XSC 57.6K Baud"
            If ID2type = 9 Then ID2.Text = "DigiMesh"
            If ID2type = 10 Then ID2.Text = "Satellite"
            If ID2type = 11 Then ID2.Text = "RS-232 9600 Baud"

            ' The third byte is shown with "20" in front, so a value of 14 displays as "2014".
            ID3.Text = "20" & ID3type.ToString
            ID4.Text = ID4type.ToString

            If ID1type < &H40 And ID1type > &H44 Then
                MsgBox("This Program is having trouble identifying the controller you are using, please try again.")
                End
            End If
            Return True
        Catch ex As Exception
            ' Any failure, such as a read error, returns False and can leave labels partly
            ' updated.
            Return False
        End Try
    End Function
#End Region
End Class
End Namespace
