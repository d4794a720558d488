' Moves the form's configuration between a flat byte image of device memory (EEPROM) and its
' controls, in both directions. EEPROM_to_Interface reads fixed offsets into eight input rows,
' eight timers, four rotations, sixteen outputs, eight multi-event groups and a set of global
' settings, between calls to Full_Interface and Narrow_Interface. Interface_to_EEPROM writes the
' same offsets back, mostly through ToByte. Both methods share one offset map, so moving a field
' means changing both. Neither method reads or writes offsets 172–179, 195–239 and 247–254, so
' those bytes keep whatever the image already held.
Namespace ConfigurationUtility
Partial Public Class Reactor
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Most groups sit in their own empty Try/Catch. A byte that a control rejects, such as an
	''' index past its list or a number outside a NumericUpDown range, skips only the rest of that
	''' block, and the later fields of that row keep their old values. The MultiEvent and
	''' ChargeLevel assignments are outside any Try, so an exception there leaves the method before
	''' Narrow_Interface runs.
	''' </summary>
	Public Sub EEPROM_to_Interface()
		'Switch EEPROM to Interface
		Full_Interface()

		' Holds the 16-bit DefSecond value assembled from two bytes further down.
		Dim tmp As Integer

		' Input row k (1–8) takes six bytes starting at (k−1)*6, so row 1 uses 0–5. Its second
		' event byte is at 163+k, which is 164 here.
		Try : With InputConfiguration1
				.InputType.SelectedIndex = EEPROM(0)
				.Triggers.SelectedIndex = EEPROM(1)
				.WhenCondition.SelectedIndex = EEPROM(2)
				.MIN.Value = EEPROM(3)
				.MAX.Value = EEPROM(4)
				.SelectEvent.SelectedIndex = EEPROM(5)
                .SelectEvent2.SelectedIndex = EEPROM(164)         'multievent
			End With : Catch : End Try
		Try : With InputConfiguration2
				.InputType.SelectedIndex = EEPROM(6)
				.Triggers.SelectedIndex = EEPROM(7)
				.WhenCondition.SelectedIndex = EEPROM(8)
				.MIN.Value = EEPROM(9)
				.MAX.Value = EEPROM(10)
				.SelectEvent.SelectedIndex = EEPROM(11)
				.SelectEvent2.SelectedIndex = EEPROM(165)         'multievent
			End With : Catch : End Try
		Try : With InputConfiguration3
				.InputType.SelectedIndex = EEPROM(12)
				.Triggers.SelectedIndex = EEPROM(13)
				.WhenCondition.SelectedIndex = EEPROM(14)
				.MIN.Value = EEPROM(15)
				.MAX.Value = EEPROM(16)
				.SelectEvent.SelectedIndex = EEPROM(17)
				.SelectEvent2.SelectedIndex = EEPROM(166)         'multievent
			End With : Catch : End Try
		Try : With InputConfiguration4
				.InputType.SelectedIndex = EEPROM(18)
				.Triggers.SelectedIndex = EEPROM(19)
				.WhenCondition.SelectedIndex = EEPROM(20)
				.MIN.Value = EEPROM(21)
				.MAX.Value = EEPROM(22)
				.SelectEvent.SelectedIndex = EEPROM(23)
				.SelectEvent2.SelectedIndex = EEPROM(167)         'multievent
			End With : Catch : End Try
		Try : With InputConfiguration5
				.InputType.SelectedIndex = EEPROM(24)
				.Triggers.SelectedIndex = EEPROM(25)
				.WhenCondition.SelectedIndex = EEPROM(26)
				.MIN.Value = EEPROM(27)
				.MAX.Value = EEPROM(28)
				.SelectEvent.SelectedIndex = EEPROM(29)
				.SelectEvent2.SelectedIndex = EEPROM(168)         'multievent
			End With : Catch : End Try
		Try : With InputConfiguration6
				.InputType.SelectedIndex = EEPROM(30)
				.Triggers.SelectedIndex = EEPROM(31)
				.WhenCondition.SelectedIndex = EEPROM(32)
				.MIN.Value = EEPROM(33)
				.MAX.Value = EEPROM(34)
				.SelectEvent.SelectedIndex = EEPROM(35)
				.SelectEvent2.SelectedIndex = EEPROM(169)         'multievent
			End With : Catch : End Try
		Try : With InputConfiguration7
				.InputType.SelectedIndex = EEPROM(36)
				.Triggers.SelectedIndex = EEPROM(37)
				.WhenCondition.SelectedIndex = EEPROM(38)
				.MIN.Value = EEPROM(39)
				.MAX.Value = EEPROM(40)
				.SelectEvent.SelectedIndex = EEPROM(41)
				.SelectEvent2.SelectedIndex = EEPROM(170)         'multievent
			End With : Catch : End Try
		Try : With InputConfiguration8
				.InputType.SelectedIndex = EEPROM(42)
				.Triggers.SelectedIndex = EEPROM(43)
				.WhenCondition.SelectedIndex = EEPROM(44)
				.MIN.Value = EEPROM(45)
				.MAX.Value = EEPROM(46)
				.SelectEvent.SelectedIndex = EEPROM(47)
				.SelectEvent2.SelectedIndex = EEPROM(171)         'multievent
			End With : Catch : End Try
		' Timer k takes hours, minutes and seconds starting at 48+(k−1)*3, so timer 1 uses 48–50
		' and timer 8 uses 69–71.
		Try : With TimerConfiguration1
				.Hours.Value = EEPROM(48)
				.Minutes.Value = EEPROM(49)
				.Seconds.Value = EEPROM(50)
			End With : Catch : End Try
		Try : With TimerConfiguration2
				.Hours.Value = EEPROM(51)
				.Minutes.Value = EEPROM(52)
				.Seconds.Value = EEPROM(53)
			End With : Catch : End Try
		Try : With TimerConfiguration3
				.Hours.Value = EEPROM(54)
				.Minutes.Value = EEPROM(55)
				.Seconds.Value = EEPROM(56)
			End With : Catch : End Try
		Try : With TimerConfiguration4
				.Hours.Value = EEPROM(57)
				.Minutes.Value = EEPROM(58)
				.Seconds.Value = EEPROM(59)
			End With : Catch : End Try
		Try : With TimerConfiguration5
				.Hours.Value = EEPROM(60)
				.Minutes.Value = EEPROM(61)
				.Seconds.Value = EEPROM(62)
			End With : Catch : End Try
		Try : With TimerConfiguration6
				.Hours.Value = EEPROM(63)
				.Minutes.Value = EEPROM(64)
				.Seconds.Value = EEPROM(65)
			End With : Catch : End Try
		Try : With TimerConfiguration7
				.Hours.Value = EEPROM(66)
				.Minutes.Value = EEPROM(67)
				.Seconds.Value = EEPROM(68)
			End With : Catch : End Try
		Try : With TimerConfiguration8
				.Hours.Value = EEPROM(69)
				.Minutes.Value = EEPROM(70)
				.Seconds.Value = EEPROM(71)
			End With : Catch : End Try
		' Rotation k takes five bytes starting at 72+(k−1)*5, so rotation 4 ends at 91.
		Try : With RotationConfiguration1
				.RotationType.SelectedIndex = EEPROM(72)
				.RotationCount.SelectedIndex = EEPROM(73)
				.RotationCycle.SelectedIndex = EEPROM(74)
				.Stepping.SelectedIndex = EEPROM(75)
				.RotationTiming.SelectedIndex = EEPROM(76)
			End With : Catch : End Try
		Try : With RotationConfiguration2
				.RotationType.SelectedIndex = EEPROM(77)
				.RotationCount.SelectedIndex = EEPROM(78)
				.RotationCycle.SelectedIndex = EEPROM(79)
				.Stepping.SelectedIndex = EEPROM(80)
				.RotationTiming.SelectedIndex = EEPROM(81)
			End With : Catch : End Try
		Try : With RotationConfiguration3
				.RotationType.SelectedIndex = EEPROM(82)
				.RotationCount.SelectedIndex = EEPROM(83)
				.RotationCycle.SelectedIndex = EEPROM(84)
				.Stepping.SelectedIndex = EEPROM(85)
				.RotationTiming.SelectedIndex = EEPROM(86)
			End With : Catch : End Try
		Try : With RotationConfiguration4
				.RotationType.SelectedIndex = EEPROM(87)
				.RotationCount.SelectedIndex = EEPROM(88)
				.RotationCycle.SelectedIndex = EEPROM(89)
				.Stepping.SelectedIndex = EEPROM(90)
				.RotationTiming.SelectedIndex = EEPROM(91)
			End With : Catch : End Try
		' Output k takes two relay bytes, 92+(k−1)*2 and the one after it, so output 16 uses 122
		' and 123.
		Try : With OutputConfiguration1
				.RelayAssociation.SelectedIndex = EEPROM(92)
				.RelayAssociationB.SelectedIndex = EEPROM(93)
			End With : Catch : End Try
		Try : With OutputConfiguration2
				.RelayAssociation.SelectedIndex = EEPROM(94)
				.RelayAssociationB.SelectedIndex = EEPROM(95)
			End With : Catch : End Try
		Try : With OutputConfiguration3
				.RelayAssociation.SelectedIndex = EEPROM(96)
				.RelayAssociationB.SelectedIndex = EEPROM(97)
			End With : Catch : End Try
		Try : With OutputConfiguration4
				.RelayAssociation.SelectedIndex = EEPROM(98)
				.RelayAssociationB.SelectedIndex = EEPROM(99)
			End With : Catch : End Try
		Try : With OutputConfiguration5
				.RelayAssociation.SelectedIndex = EEPROM(100)
				.RelayAssociationB.SelectedIndex = EEPROM(101)
			End With : Catch : End Try
		Try : With OutputConfiguration6
				.RelayAssociation.SelectedIndex = EEPROM(102)
				.RelayAssociationB.SelectedIndex = EEPROM(103)
			End With : Catch : End Try
		Try : With OutputConfiguration7
				.RelayAssociation.SelectedIndex = EEPROM(104)
				.RelayAssociationB.SelectedIndex = EEPROM(105)
			End With : Catch : End Try
		Try : With OutputConfiguration8
				.RelayAssociation.SelectedIndex = EEPROM(106)
				.RelayAssociationB.SelectedIndex = EEPROM(107)
			End With : Catch : End Try
		Try : With OutputConfiguration9
				.RelayAssociation.SelectedIndex = EEPROM(108)
				.RelayAssociationB.SelectedIndex = EEPROM(109)
			End With : Catch : End Try
		Try : With OutputConfiguration10
				.RelayAssociation.SelectedIndex = EEPROM(110)
				.RelayAssociationB.SelectedIndex = EEPROM(111)
			End With : Catch : End Try
		Try : With OutputConfiguration11
				.RelayAssociation.SelectedIndex = EEPROM(112)
				.RelayAssociationB.SelectedIndex = EEPROM(113)
			End With : Catch : End Try
		Try : With OutputConfiguration12
				.RelayAssociation.SelectedIndex = EEPROM(114)
				.RelayAssociationB.SelectedIndex = EEPROM(115)
			End With : Catch : End Try
		Try : With OutputConfiguration13
				.RelayAssociation.SelectedIndex = EEPROM(116)
				.RelayAssociationB.SelectedIndex = EEPROM(117)
			End With : Catch : End Try
		Try : With OutputConfiguration14
				.RelayAssociation.SelectedIndex = EEPROM(118)
				.RelayAssociationB.SelectedIndex = EEPROM(119)
			End With : Catch : End Try
		Try : With OutputConfiguration15
				.RelayAssociation.SelectedIndex = EEPROM(120)
				.RelayAssociationB.SelectedIndex = EEPROM(121)
			End With : Catch : End Try
		Try : With OutputConfiguration16
				.RelayAssociation.SelectedIndex = EEPROM(122)
				.RelayAssociationB.SelectedIndex = EEPROM(123)
			End With : Catch : End Try

		' Multi-event k takes five group bytes starting at 124+(k−1)*5, covering 124–163 in all.
		' They are assigned directly, with no Try around them.
		With MultiEvent1
			.GroupA = EEPROM(124)
			.GroupB = EEPROM(125)
			.GroupC = EEPROM(126)
			.GroupD = EEPROM(127)
			.GroupE = EEPROM(128)
		End With
		With MultiEvent2
			.GroupA = EEPROM(129)
			.GroupB = EEPROM(130)
			.GroupC = EEPROM(131)
			.GroupD = EEPROM(132)
			.GroupE = EEPROM(133)
		End With
		With MultiEvent3
			.GroupA = EEPROM(134)
			.GroupB = EEPROM(135)
			.GroupC = EEPROM(136)
			.GroupD = EEPROM(137)
			.GroupE = EEPROM(138)
		End With
		With MultiEvent4
			.GroupA = EEPROM(139)
			.GroupB = EEPROM(140)
			.GroupC = EEPROM(141)
			.GroupD = EEPROM(142)
			.GroupE = EEPROM(143)
		End With
		With MultiEvent5
			.GroupA = EEPROM(144)
			.GroupB = EEPROM(145)
			.GroupC = EEPROM(146)
			.GroupD = EEPROM(147)
			.GroupE = EEPROM(148)
		End With
		With MultiEvent6
			.GroupA = EEPROM(149)
			.GroupB = EEPROM(150)
			.GroupC = EEPROM(151)
			.GroupD = EEPROM(152)
			.GroupE = EEPROM(153)
		End With
		With MultiEvent7
			.GroupA = EEPROM(154)
			.GroupB = EEPROM(155)
			.GroupC = EEPROM(156)
			.GroupD = EEPROM(157)
			.GroupE = EEPROM(158)
		End With
		With MultiEvent8
			.GroupA = EEPROM(159)
			.GroupB = EEPROM(160)
			.GroupC = EEPROM(161)
			.GroupD = EEPROM(162)
			.GroupE = EEPROM(163)
		End With

		' One Try covers all eight timer pipe events, so a rejected index for timer k leaves
		' timers k+1 to 8 unchanged.
		Try
			TimerConfiguration1.TimerPipeEvent.SelectedIndex = EEPROM(180)
			TimerConfiguration2.TimerPipeEvent.SelectedIndex = EEPROM(181)
			TimerConfiguration3.TimerPipeEvent.SelectedIndex = EEPROM(182)
			TimerConfiguration4.TimerPipeEvent.SelectedIndex = EEPROM(183)
			TimerConfiguration5.TimerPipeEvent.SelectedIndex = EEPROM(184)
			TimerConfiguration6.TimerPipeEvent.SelectedIndex = EEPROM(185)
			TimerConfiguration7.TimerPipeEvent.SelectedIndex = EEPROM(186)
			TimerConfiguration8.TimerPipeEvent.SelectedIndex = EEPROM(187)
		Catch
		End Try
		' As with the timers, one rejected rotation pipe index skips the rotations after it.
		Try
			RotationConfiguration1.RotationPipeEvent.SelectedIndex = EEPROM(188)
			RotationConfiguration2.RotationPipeEvent.SelectedIndex = EEPROM(189)
			RotationConfiguration3.RotationPipeEvent.SelectedIndex = EEPROM(190)
			RotationConfiguration4.RotationPipeEvent.SelectedIndex = EEPROM(191)
		Catch
		End Try

		Try
			tmp = 0
			' DefSecond is two bytes, low byte first. For example, 192 = &H2C (44) and 193 = &H01
			' gives 44 + 1*256 = 300.
			tmp = EEPROM(192) + (EEPROM(193) * 256)
			DefSecond.Value = tmp
		Catch
		End Try
		' IPivot is a single byte, so the read side can only give it 0–255.
		Try : IPivot.Value = EEPROM(194) : Catch : End Try

		' The global settings live at 240–246, and each one is a plain list index except the
		' hardware byte.
		Try : TotalInputs.SelectedIndex = EEPROM(240) : Catch : End Try
		Try : TotalRelays.SelectedIndex = EEPROM(241) : Catch : End Try
		Try : SetLive.SelectedIndex = EEPROM(242) : Catch : End Try
		Try : SetInterface.SelectedIndex = EEPROM(243) : Catch : End Try
		' The hardware byte is stored with &H40 added, so &H41 selects index 1. A stored byte
		' below &H40 gives a negative index, which the empty Catch swallows.
		Try : SetHardware.SelectedIndex = EEPROM(244) - &H40 : Catch : End Try
		Try : SetCPU.SelectedIndex = EEPROM(245) : Catch : End Try
		Try : CPUSpeed.SelectedIndex = EEPROM(246) : Catch : End Try

		' The stored byte is mapped to a list index through GetChargeLevelIndexByValue rather than
		' used as the index directly. The write side uses GetChargeLevelValueByIndex.
		ChargeLevel.SelectedIndex = GetChargeLevelIndexByValue(EEPROM(255))

		'Switch Interface back down
		Narrow_Interface()
	End Sub

	''' <summary>
	''' Copies the controls back into the device memory image, the inverse of EEPROM_to_Interface:
	''' each field goes to the byte offset it is read from there.
	''' </summary>
	Public Sub Interface_to_EEPROM()
		' InputRows and OutputRows must return at least 8 and 16 rows, in the order of the
		' numbered controls, because row n is written at offsets computed from n.
		Dim inputs() As InputConfiguration = InputRows()
		Dim timers() As TimerConfiguration = {TimerConfiguration1, TimerConfiguration2, TimerConfiguration3, TimerConfiguration4, TimerConfiguration5, TimerConfiguration6, TimerConfiguration7, TimerConfiguration8}
		Dim rotations() As RotationConfiguration = {RotationConfiguration1, RotationConfiguration2, RotationConfiguration3, RotationConfiguration4}
		Dim outputs() As OutputConfiguration = OutputRows()
		Dim multiEvents() As MultiEvent = {MultiEvent1, MultiEvent2, MultiEvent3, MultiEvent4, MultiEvent5, MultiEvent6, MultiEvent7, MultiEvent8}
		
		' One loop handles inputs, timers and multi-events because each has eight entries. For
		' example, n = 2 writes input bytes 12–17 and 166, timer bytes 54–56 and 182, and
		' multi-event bytes 134–138, which is where InputConfiguration3, TimerConfiguration3 and
		' MultiEvent3 are read from.
		For n As Integer = 0 To 7
			With inputs(n)
				EEPROM(n * 6 + 0) = ToByte(.InputType.SelectedIndex)
				EEPROM(n * 6 + 1) = ToByte(.Triggers.SelectedIndex)
				EEPROM(n * 6 + 2) = ToByte(.WhenCondition.SelectedIndex)
				EEPROM(n * 6 + 3) = ToByte(.MIN.Value)
				EEPROM(n * 6 + 4) = ToByte(.MAX.Value)
				EEPROM(n * 6 + 5) = ToByte(.SelectEvent.SelectedIndex)
				EEPROM(164 + n) = ToByte(.SelectEvent2.SelectedIndex)
			End With
			With timers(n)
				EEPROM(48 + n * 3 + 0) = ToByte(.Hours.Value)
				EEPROM(48 + n * 3 + 1) = ToByte(.Minutes.Value)
				EEPROM(48 + n * 3 + 2) = ToByte(.Seconds.Value)
				EEPROM(180 + n) = ToByte(.TimerPipeEvent.SelectedIndex)
			End With
			With multiEvents(n)
				' Group values are stored as they are, without ToByte masking.
				EEPROM(124 + n * 5 + 0) = .GroupA
				EEPROM(124 + n * 5 + 1) = .GroupB
				EEPROM(124 + n * 5 + 2) = .GroupC
				EEPROM(124 + n * 5 + 3) = .GroupD
				EEPROM(124 + n * 5 + 4) = .GroupE
			End With
		Next
		' For example, n = 3 writes 87–91 and pipe byte 191, matching how RotationConfiguration4
		' is read.
		For n As Integer = 0 To 3
			With rotations(n)
				EEPROM(72 + n * 5 + 0) = ToByte(.RotationType.SelectedIndex)
				EEPROM(72 + n * 5 + 1) = ToByte(.RotationCount.SelectedIndex)
				EEPROM(72 + n * 5 + 2) = ToByte(.RotationCycle.SelectedIndex)
				EEPROM(72 + n * 5 + 3) = ToByte(.Stepping.SelectedIndex)
				EEPROM(72 + n * 5 + 4) = ToByte(.RotationTiming.SelectedIndex)
				EEPROM(188 + n) = ToByte(.RotationPipeEvent.SelectedIndex)
			End With
		Next
		' n = 15 writes 122 and 123, the last output pair.
		For n As Integer = 0 To 15
			EEPROM(92 + n * 2) = ToByte(outputs(n).RelayAssociation.SelectedIndex)
			EEPROM(93 + n * 2) = ToByte(outputs(n).RelayAssociationB.SelectedIndex)
		Next
		
		' DefSecond is stored low byte first.
		EEPROM(192) = ToByte(DefSecond.Value)
		' Integer division gives the high byte: 300 \ 256 = 1, while 300 And &HFF = 44 goes to
		' 192. Values above 65535 lose their top bits in ToByte, so 70000 is stored as 17 and 112,
		' which reads back as 4464.
		EEPROM(193) = ToByte(DefSecond.Value \ 256)
		EEPROM(194) = ToByte(IPivot.Value)
		EEPROM(240) = ToByte(TotalInputs.SelectedIndex)
		EEPROM(241) = ToByte(TotalRelays.SelectedIndex)
		EEPROM(242) = ToByte(SetLive.SelectedIndex)
		EEPROM(243) = ToByte(SetInterface.SelectedIndex)
		' This adds back the &H40 that the read side subtracts. An empty selection (−1) gives
		' &H3F.
		EEPROM(244) = ToByte(SetHardware.SelectedIndex + &H40)
		EEPROM(245) = ToByte(SetCPU.SelectedIndex)
		EEPROM(246) = ToByte(CPUSpeed.SelectedIndex)
		' The value is not passed through ToByte; it comes straight from
		' GetChargeLevelValueByIndex.
		EEPROM(255) = GetChargeLevelValueByIndex(ChargeLevel.SelectedIndex)
	End Sub

	''' <summary>
	''' The low byte of a control value; an empty selection (-1) is stored as &amp;HFF, which no list
	''' takes back.
	''' </summary>
	Private Function ToByte(ByVal value As Integer) As Byte
		' Masking first keeps the argument to CByte within 0–255, so it never raises
		' OverflowException. For example, 256 becomes 0 and 300 becomes 44.
		Return CByte(value And &HFF)
	End Function

End Class
End Namespace
