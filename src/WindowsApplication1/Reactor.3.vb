Namespace WindowsApplication1
Partial Public Class Reactor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the settings image into the screen controls, then narrows the screen. Most steps sit
    ''' in their own Try, so one bad byte leaves only that control, or the rest of that block,
    ''' unchanged. The MultiEvent and ChargeLevel steps have no Try, so an exception there leaves
    ''' the method before Narrow_Interface runs.
    ''' </summary>
    Public Sub EEPROM_to_Interface()

        ' Called before any value is written, and Narrow_Interface is only called at the very end,
        ' after every control has been filled.
        Full_Interface()

        'Full_Interface before load

        Try

            ' Input n reads six consecutive bytes from 6*(n-1), plus SelectEvent2 at 163+n. For
            ' example, input 3 uses bytes 12 to 17 and byte 166. A byte can never be -1, so these
            ' assignments never clear a selection. An index past the item count throws, which
            ' skips the remaining fields of this input.
            With InputConfiguration1
                .InputType.SelectedIndex = EEPROM(0)
                .Triggers.SelectedIndex = EEPROM(1)
                .WhenCondition.SelectedIndex = EEPROM(2)
                ' NumericUpDown.Value throws when the byte is outside Minimum..Maximum. MAX and
                ' both SelectEvent fields are then left unset for this input.
                .MIN.Value = EEPROM(3)
                .MAX.Value = EEPROM(4)
                .SelectEvent.SelectedIndex = EEPROM(5)
                .SelectEvent2.SelectedIndex = EEPROM(164)

            End With

        Catch
        End Try

        Try

            With InputConfiguration2
                .InputType.SelectedIndex = EEPROM(6)
                .Triggers.SelectedIndex = EEPROM(7)
                .WhenCondition.SelectedIndex = EEPROM(8)
                .MIN.Value = EEPROM(9)
                .MAX.Value = EEPROM(10)
                .SelectEvent.SelectedIndex = EEPROM(11)
                .SelectEvent2.SelectedIndex = EEPROM(165)

            End With

        Catch
        End Try

        Try

            With InputConfiguration3
                .InputType.SelectedIndex = EEPROM(12)
                .Triggers.SelectedIndex = EEPROM(13)
                .WhenCondition.SelectedIndex = EEPROM(14)
                .MIN.Value = EEPROM(15)
                .MAX.Value = EEPROM(16)
                .SelectEvent.SelectedIndex = EEPROM(17)
                .SelectEvent2.SelectedIndex = EEPROM(166)

            End With

        Catch
        End Try
        Try

            With InputConfiguration4
                .InputType.SelectedIndex = EEPROM(18)
                .Triggers.SelectedIndex = EEPROM(19)
                .WhenCondition.SelectedIndex = EEPROM(20)
                .MIN.Value = EEPROM(21)
                .MAX.Value = EEPROM(22)
                .SelectEvent.SelectedIndex = EEPROM(23)
                .SelectEvent2.SelectedIndex = EEPROM(167)

            End With

        Catch
        End Try

        Try

            With InputConfiguration5
                .InputType.SelectedIndex = EEPROM(24)
                .Triggers.SelectedIndex = EEPROM(25)
                .WhenCondition.SelectedIndex = EEPROM(26)
                .MIN.Value = EEPROM(27)
                .MAX.Value = EEPROM(28)
                .SelectEvent.SelectedIndex = EEPROM(29)
                .SelectEvent2.SelectedIndex = EEPROM(168)

            End With

        Catch
        End Try


        Try

            With InputConfiguration6
                .InputType.SelectedIndex = EEPROM(30)
                .Triggers.SelectedIndex = EEPROM(31)
                .WhenCondition.SelectedIndex = EEPROM(32)
                .MIN.Value = EEPROM(33)
                .MAX.Value = EEPROM(34)
                .SelectEvent.SelectedIndex = EEPROM(35)
                .SelectEvent2.SelectedIndex = EEPROM(169)

            End With

        Catch
        End Try

        Try

            With InputConfiguration7
                .InputType.SelectedIndex = EEPROM(36)
                .Triggers.SelectedIndex = EEPROM(37)
                .WhenCondition.SelectedIndex = EEPROM(38)
                .MIN.Value = EEPROM(39)
                .MAX.Value = EEPROM(40)
                .SelectEvent.SelectedIndex = EEPROM(41)
                .SelectEvent2.SelectedIndex = EEPROM(170)

            End With

        Catch
        End Try

        Try

            With InputConfiguration8
                .InputType.SelectedIndex = EEPROM(42)
                .Triggers.SelectedIndex = EEPROM(43)
                .WhenCondition.SelectedIndex = EEPROM(44)
                .MIN.Value = EEPROM(45)
                .MAX.Value = EEPROM(46)
                .SelectEvent.SelectedIndex = EEPROM(47)
                .SelectEvent2.SelectedIndex = EEPROM(171)
            End With

        Catch

        End Try

        ' Timer n reads three bytes from 48+3*(n-1), in hours, minutes, seconds order. For
        ' example, timer 5 uses bytes 60 to 62. A value out of a control's range stops the later
        ' fields of that timer only.
        Try
            TimerConfiguration1.Hours.Value = EEPROM(48)
            TimerConfiguration1.Minutes.Value = EEPROM(49)
            TimerConfiguration1.Seconds.Value = EEPROM(50)
        Catch
        End Try
        Try
            TimerConfiguration2.Hours.Value = EEPROM(51)
            TimerConfiguration2.Minutes.Value = EEPROM(52)
            TimerConfiguration2.Seconds.Value = EEPROM(53)
        Catch
        End Try
        Try
            TimerConfiguration3.Hours.Value = EEPROM(54)
            TimerConfiguration3.Minutes.Value = EEPROM(55)
            TimerConfiguration3.Seconds.Value = EEPROM(56)
        Catch
        End Try
        Try
            TimerConfiguration4.Hours.Value = EEPROM(57)
            TimerConfiguration4.Minutes.Value = EEPROM(58)
            TimerConfiguration4.Seconds.Value = EEPROM(59)
        Catch
        End Try
        Try
            TimerConfiguration5.Hours.Value = EEPROM(60)
            TimerConfiguration5.Minutes.Value = EEPROM(61)
            TimerConfiguration5.Seconds.Value = EEPROM(62)
        Catch
        End Try
        Try
            TimerConfiguration6.Hours.Value = EEPROM(63)
            TimerConfiguration6.Minutes.Value = EEPROM(64)
            TimerConfiguration6.Seconds.Value = EEPROM(65)
        Catch
        End Try
        Try
            TimerConfiguration7.Hours.Value = EEPROM(66)
            TimerConfiguration7.Minutes.Value = EEPROM(67)
            TimerConfiguration7.Seconds.Value = EEPROM(68)
        Catch
        End Try
        Try
            TimerConfiguration8.Hours.Value = EEPROM(69)
            TimerConfiguration8.Minutes.Value = EEPROM(70)
            TimerConfiguration8.Seconds.Value = EEPROM(71)
        Catch
        End Try


        Try

            ' Rotation n reads five bytes from 72+5*(n-1). For example, rotation 4 uses bytes 87
            ' to 91.
            With RotationConfiguration1
                .RotationType.SelectedIndex = EEPROM(72)
                .RotationCount.SelectedIndex = EEPROM(73)
                .RotationCycle.SelectedIndex = EEPROM(74)
                .Stepping.SelectedIndex = EEPROM(75)
                .RotationTiming.SelectedIndex = EEPROM(76)
            End With

        Catch

        End Try

        Try

            With RotationConfiguration2
                .RotationType.SelectedIndex = EEPROM(77)
                .RotationCount.SelectedIndex = EEPROM(78)
                .RotationCycle.SelectedIndex = EEPROM(79)
                .Stepping.SelectedIndex = EEPROM(80)
                .RotationTiming.SelectedIndex = EEPROM(81)
            End With

        Catch

        End Try

        Try

            With RotationConfiguration3
                .RotationType.SelectedIndex = EEPROM(82)
                .RotationCount.SelectedIndex = EEPROM(83)
                .RotationCycle.SelectedIndex = EEPROM(84)
                .Stepping.SelectedIndex = EEPROM(85)
                .RotationTiming.SelectedIndex = EEPROM(86)
            End With

        Catch

        End Try

        Try

            With RotationConfiguration4
                .RotationType.SelectedIndex = EEPROM(87)
                .RotationCount.SelectedIndex = EEPROM(88)
                .RotationCycle.SelectedIndex = EEPROM(89)
                .Stepping.SelectedIndex = EEPROM(90)
                .RotationTiming.SelectedIndex = EEPROM(91)
            End With

        Catch

        End Try

        Try

            ' Output n reads two bytes from 92+2*(n-1). For example, output 16 uses bytes 122 and
            ' 123, the last before the multi-event groups.
            With OutputConfiguration1
                .RelayAssociation.SelectedIndex = EEPROM(92)
                .RelayAssociationB.SelectedIndex = EEPROM(93)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration2
                .RelayAssociation.SelectedIndex = EEPROM(94)
                .RelayAssociationB.SelectedIndex = EEPROM(95)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration3
                .RelayAssociation.SelectedIndex = EEPROM(96)
                .RelayAssociationB.SelectedIndex = EEPROM(97)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration4
                .RelayAssociation.SelectedIndex = EEPROM(98)
                .RelayAssociationB.SelectedIndex = EEPROM(99)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration5
                .RelayAssociation.SelectedIndex = EEPROM(100)
                .RelayAssociationB.SelectedIndex = EEPROM(101)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration6
                .RelayAssociation.SelectedIndex = EEPROM(102)
                .RelayAssociationB.SelectedIndex = EEPROM(103)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration7
                .RelayAssociation.SelectedIndex = EEPROM(104)
                .RelayAssociationB.SelectedIndex = EEPROM(105)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration8
                .RelayAssociation.SelectedIndex = EEPROM(106)
                .RelayAssociationB.SelectedIndex = EEPROM(107)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration9
                .RelayAssociation.SelectedIndex = EEPROM(108)
                .RelayAssociationB.SelectedIndex = EEPROM(109)
            End With

        Catch

        End Try


        Try

            With OutputConfiguration10
                .RelayAssociation.SelectedIndex = EEPROM(110)
                .RelayAssociationB.SelectedIndex = EEPROM(111)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration11
                .RelayAssociation.SelectedIndex = EEPROM(112)
                .RelayAssociationB.SelectedIndex = EEPROM(113)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration12
                .RelayAssociation.SelectedIndex = EEPROM(114)
                .RelayAssociationB.SelectedIndex = EEPROM(115)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration13
                .RelayAssociation.SelectedIndex = EEPROM(116)
                .RelayAssociationB.SelectedIndex = EEPROM(117)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration14
                .RelayAssociation.SelectedIndex = EEPROM(118)
                .RelayAssociationB.SelectedIndex = EEPROM(119)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration15
                .RelayAssociation.SelectedIndex = EEPROM(120)
                .RelayAssociationB.SelectedIndex = EEPROM(121)
            End With

        Catch

        End Try

        Try

            With OutputConfiguration16
                .RelayAssociation.SelectedIndex = EEPROM(122)
                .RelayAssociationB.SelectedIndex = EEPROM(123)
            End With

        Catch

        End Try

        ' Multi-event n reads five bytes from 124+5*(n-1), ending at 163 just before the
        ' SelectEvent2 bytes. These assignments have no Try, so any exception here ends the
        ' method, and the pipe events, hardware options and Narrow_Interface are skipped. If
        ' EEPROM is Nothing, this is the first step that throws.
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

        'POST-LOAD Cleanup
        Try
            ' All eight timer pipe events (bytes 180 to 187) share one Try. A failure on one timer
            ' leaves every later timer's pipe event unset. Bytes 172 to 179 are not read by this
            ' method.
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
        Try
            ' Rotation pipe events use bytes 188 to 191 and likewise share one Try, so a failure
            ' stops the later rotations.
            RotationConfiguration1.RotationPipeEvent.SelectedIndex = EEPROM(188)
            RotationConfiguration2.RotationPipeEvent.SelectedIndex = EEPROM(189)
            RotationConfiguration3.RotationPipeEvent.SelectedIndex = EEPROM(190)
            RotationConfiguration4.RotationPipeEvent.SelectedIndex = EEPROM(191)
        Catch
        End Try

        Try
            Dim defaultSeconds As Integer = 0
            ' Two bytes form a little-endian 16-bit count, with the low byte at 192 and the high
            ' byte at 193. For example, 44 and 1 give 44 + 1*256 = 300. The result ranges from 0
            ' to 65535 and fits in Integer, but it throws if it falls outside DefSecond's
            ' Minimum..Maximum.
            defaultSeconds = EEPROM(192) + (EEPROM(193) * 256)
            DefSecond.Value = defaultSeconds
        Catch

        End Try

        Try
            ' Bytes 195 to 239 are not read by this method. The hardware options start at byte
            ' 240.
            IPivot.Value = EEPROM(194)
        Catch

        End Try


        Try
            TotalInputs.SelectedIndex = EEPROM(240)
        Catch

        End Try

        Try
            TotalRelays.SelectedIndex = EEPROM(241)
        Catch

        End Try

        Try
            SetLive.SelectedIndex = EEPROM(242)
        Catch

        End Try

        Try
            SetInterface.SelectedIndex = EEPROM(243)
        Catch

        End Try

        Try
            ' The stored byte is offset by 64 from the list index. For example, byte 66 selects
            ' index 2. Byte 63 gives -1, which clears the selection without error. Any byte below
            ' 63 throws and is swallowed, leaving the previous selection in place.
            SetHardware.SelectedIndex = EEPROM(244) - 64
        Catch

        End Try

        Try
            SetCPU.SelectedIndex = EEPROM(245)
        Catch

        End Try

        Try
            CPUSpeed.SelectedIndex = EEPROM(246)
        Catch

        End Try

        ' Byte 255 is mapped through GetChargeLevelIndexByValue rather than used as an index
        ' directly. This is the last unguarded step, so it needs the full 256 bytes, and any
        ' exception from the lookup or the assignment skips Narrow_Interface.
        ChargeLevel.SelectedIndex = GetChargeLevelIndexByValue(EEPROM(255))

        ' Runs only when every unguarded step above has completed.
        Narrow_Interface()


    End Sub
End Class
End Namespace
