' STAND-IN for the helpers of the outside device library (see ALDAVO.vb for the wire commands).
Imports System.IO
Imports System.Windows.Forms
Imports ALDAVO

Namespace ALDAVOLib

    Public Class Math
        Public Shared Function GetBit(ByVal value As Byte, ByVal position As Integer) As Byte
            Return CByte((value >> position) And 1)
        End Function

        Public Shared Function SetBit(ByVal value As Byte, ByVal position As Integer, ByVal bit As Integer) As Byte
            If bit <> 0 Then Return CByte(value Or (1 << position))
            Return CByte(value And Not (1 << position) And &HFF)
        End Function

        ''' <summary>42 becomes &amp;H42.</summary>
        Public Shared Function ConvertToBCD(ByVal value As Byte) As Byte
            Return CByte((value \ 10) * 16 + value Mod 10)
        End Function

        ''' <summary>&amp;H42 becomes 42.</summary>
        Public Shared Function ConvertFromBCD(ByVal value As Byte) As Byte
            Return CByte((value >> 4) * 10 + (value And &HF))
        End Function

        Public Shared Function GetLSB(ByVal value As UInt16) As Byte
            Return CByte(value And &HFF)
        End Function

        Public Shared Function GetMSB(ByVal value As UInt16) As Byte
            Return CByte(value >> 8)
        End Function
    End Class

    Public Class DeviceInitialization
        Public Const RunMode As Byte = &H55
        Public Const ConfigurationMode As Byte = &H56
        Public Const ProtocolVersion As Byte = 1

        ''' <summary>Sends the test command and returns the raw answer, or -1 for none.</summary>
        Public Shared Function Test_2WAY_RAW(ByVal device As ALDAVOComponent) As Integer
            device.Purge()
            device.WriteBytes(New Byte() {&HA0, &H1})
            Return device.ReadByte()
        End Function

        Public Shared Function Test_For_Configuration_Mode(ByVal device As ALDAVOComponent) As Boolean
            Return Test_2WAY_RAW(device) = ConfigurationMode
        End Function

        ''' <summary>
        ''' True when the device answers the test. Over a serial port the usual rates are tried in
        ''' turn, starting with BaudRate, and the one that answers is kept.
        ''' </summary>
        Public Shared Function Discover_Baud_Rate(ByVal device As ALDAVOComponent) As Boolean
            If Answers(device) Then Return True
            If Not device.UsingComPort OrElse Not device.SerialPort.IsOpen Then Return False
            Dim first As Integer = device.BaudRate
            For Each rate As Integer In New Integer() {115200, 57600, 38400, 19200, 9600}
                If rate <> first Then
                    device.SerialPort.BaudRate = rate
                    If Answers(device) Then
                        device.BaudRate = rate
                        Return True
                    End If
                End If
            Next
            device.SerialPort.BaudRate = first
            Return False
        End Function

        Private Shared Function Answers(ByVal device As ALDAVOComponent) As Boolean
            Dim reply As Integer = Test_2WAY_RAW(device)
            Return reply = RunMode OrElse reply = ConfigurationMode
        End Function

        Public Shared Function Test_Compatibility(ByVal device As ALDAVOComponent) As Boolean
            device.Purge()
            device.WriteBytes(New Byte() {&HA0, &H2})
            Return device.ReadByte() = ProtocolVersion
        End Function
    End Class

    ''' <summary>The 256-byte configuration memory, moved in 16-byte blocks to a device or a file.</summary>
    Public Class EEPROMIO
        Public EEPROM(255) As Byte

        Public Function From_Chip(ByVal device As ALDAVOComponent, ByVal block As Byte) As Boolean
            Dim data() As Byte = ReadBlock(device, block)
            If data Is Nothing Then Return False
            Array.Copy(data, 0, EEPROM, block * 16, 16)
            Return True
        End Function

        Public Function To_Chip(ByVal device As ALDAVOComponent, ByVal block As Byte) As Boolean
            Return WriteBlock(device, block, BlockOf(block))
        End Function

        Public Function To_Chip_PROTECTED(ByVal device As ALDAVOComponent, ByVal block As Byte) As Boolean
            Return Send(device, New Byte() {&HA0, &H12, block}, BlockOf(block))
        End Function

        Private Function BlockOf(ByVal block As Byte) As Byte()
            Dim data(15) As Byte
            Array.Copy(EEPROM, block * 16, data, 0, 16)
            Return data
        End Function

        ''' <summary>Asks for a file and reads its first 256 bytes; False when cancelled or too short.</summary>
        Public Function LoadDialog() As Boolean
            Using dlg As New OpenFileDialog()
                dlg.Filter = "Configuration (*.eep)|*.eep|All files|*.*"
                If dlg.ShowDialog() <> DialogResult.OK Then Return False
                Dim data() As Byte = File.ReadAllBytes(dlg.FileName)
                If data.Length < 256 Then Return False
                Array.Copy(data, EEPROM, 256)
                Return True
            End Using
        End Function

        Public Sub SaveDialog()
            Using dlg As New SaveFileDialog()
                dlg.Filter = "Configuration (*.eep)|*.eep|All files|*.*"
                If dlg.ShowDialog() = DialogResult.OK Then File.WriteAllBytes(dlg.FileName, EEPROM)
            End Using
        End Sub

        ''' <summary>Block 0-15 of the device's memory, or Nothing when it does not come whole.</summary>
        Public Shared Function ReadBlock(ByVal device As ALDAVOComponent, ByVal block As Integer) As Byte()
            device.Purge()
            device.WriteBytes(New Byte() {&HA0, &H10, CByte(block)})
            Dim data(15) As Byte
            Dim sum As Integer = 0
            For i As Integer = 0 To 15
                Dim value As Integer = device.ReadByte()
                If value < 0 Then Return Nothing
                data(i) = CByte(value)
                sum += value
            Next
            If device.ReadByte() <> (sum And &HFF) Then Return Nothing
            Return data
        End Function

        Public Shared Function WriteBlock(ByVal device As ALDAVOComponent, ByVal block As Integer, ByVal data() As Byte) As Boolean
            Return Send(device, New Byte() {&HA0, &H11, CByte(block)}, data)
        End Function

        ''' <summary>Writes one 16-byte timer event (index 0 holds the event count).</summary>
        Public Shared Function To_EEPROM_Chip(ByVal device As ALDAVOComponent, ByVal index As Integer, ByVal data() As Byte) As Boolean
            Return Send(device, New Byte() {&HA0, &H13, CByte(index And &HFF), CByte(index >> 8)}, data)
        End Function

        Private Shared Function Send(ByVal device As ALDAVOComponent, ByVal head() As Byte, ByVal data() As Byte) As Boolean
            Dim message(head.Length + 16) As Byte
            head.CopyTo(message, 0)
            Dim sum As Integer = 0
            For i As Integer = 0 To 15
                message(head.Length + i) = data(i)
                sum += data(i)
            Next
            message(head.Length + 16) = CByte(sum And &HFF)
            device.Purge()
            device.WriteBytes(message)
            Return device.ReadByte() = &H55
        End Function
    End Class

End Namespace
