' Packs the checkbox states of EventList into five bytes, eight items per group, and unpacks bytes
' back into check states. Each group getter walks the checked indices, keeps only those inside its
' eight-item window and subtracts the window start to get the bit position. Each setter reads bits
' with ALDAVOLib.Math.GetBit and writes them only to its own window, so setting one group leaves
' the other groups' items as they were. InputName reads and writes the title label.
Imports ALDAVOLib

Namespace ConfigurationUtility
Public Class MultiEvent

    'return the InputName
    Public Property InputName() As String
        Get
            Return ListTitle.Text
        End Get
        Set(ByVal value As String)
            ListTitle.Text = value
        End Set
    End Property

    'return a byte cooresponding to the selected items of group A events
    Public Property GroupA() As Byte

        Get
            Dim temp As Integer = 0
            For n As Integer = 0 To EventList.CheckedIndices.Count - 1
                Dim tempindex As Integer = EventList.CheckedIndices(n)
                ' Item index n becomes bit n, so checked items 0 and 3 give 1 + 8 = 9, and items
                ' from 8 up are ignored.
                If tempindex < 8 Then temp += (1 << tempindex)

            Next n
            ' At most eight distinct bits can be set, so the sum never exceeds 255 and fits the
            ' Byte return type.
            Return temp
        End Get
        Set(ByVal value As Byte)
            For index As Integer = 0 To 7
                Dim bit As Boolean = ALDAVOLib.Math.GetBit(value, index)
                ' EventList must already hold at least eight items, or SetItemChecked throws for
                ' an index past the end.
                EventList.SetItemChecked(index, bit)
            Next index
        End Set
    End Property

    'return a byte cooresponding to the selected items of group B events
    Public Property GroupB() As Byte
        Get
            Dim temp As Integer = 0
            For n As Integer = 0 To EventList.CheckedIndices.Count - 1
                Dim tempindex As Integer = EventList.CheckedIndices(n)
                ' Item 9 lands on bit 1 (9 - 8), adding 2 to the result.
                If tempindex < 16 And tempindex > 7 Then temp += (1 << (tempindex - 8))
            Next n
            Return temp
        End Get
        Set(ByVal value As Byte)
            For index As Integer = 0 To 7
                Dim bit As Boolean = ALDAVOLib.Math.GetBit(value, index)
                ' The offset of 8 maps bit 0 of the value to item 8.
                EventList.SetItemChecked(index + 8, bit)
            Next index
        End Set
    End Property

    'return a byte cooresponding to the selected items of group C events
    Public Property GroupC() As Byte
        Get
            Dim temp As Integer = 0
            For n As Integer = 0 To EventList.CheckedIndices.Count - 1
                Dim tempindex As Integer = EventList.CheckedIndices(n)
                ' Items 16 to 23 map to bits 0 to 7.
                If tempindex < 24 And tempindex > 15 Then temp += (1 << (tempindex - 16))
            Next n
            Return temp
        End Get
        Set(ByVal value As Byte)
            For index As Integer = 0 To 7
                Dim bit As Boolean = ALDAVOLib.Math.GetBit(value, index)
                EventList.SetItemChecked(index + 16, bit)
            Next index
        End Set
    End Property

    'return a byte cooresponding to the selected items of group D events
    Public Property GroupD() As Byte
        Get
            Dim temp As Integer = 0
            For n As Integer = 0 To EventList.CheckedIndices.Count - 1
                Dim tempindex As Integer = EventList.CheckedIndices(n)
                If tempindex < 32 And tempindex > 23 Then temp += (1 << (tempindex - 24))
            Next n
            Return temp
        End Get
        Set(ByVal value As Byte)
            For index As Integer = 0 To 7
                Dim bit As Boolean = ALDAVOLib.Math.GetBit(value, index)
                EventList.SetItemChecked(index + 24, bit)
            Next index
        End Set
    End Property

    'return a byte cooresponding to the selected items of group E events
    Public Property GroupE() As Byte
        Get
            Dim temp As Integer = 0
            For n As Integer = 0 To EventList.CheckedIndices.Count - 1
                Dim tempindex As Integer = EventList.CheckedIndices(n)
                ' Item 35 lands on bit 3, adding 8.
                If tempindex < 40 And tempindex > 31 Then temp += (1 << (tempindex - 32))
            Next n
            Return temp
        End Get
        Set(ByVal value As Byte)
            ' Only bits 0 to 2 are applied, to items 32 to 34. Items 35 to 39 keep their state,
            ' although the getter still reads them.
            For index As Integer = 0 To 2
                Dim bit As Boolean = ALDAVOLib.Math.GetBit(value, index)
                EventList.SetItemChecked(index + 32, bit)
            Next index
        End Set
    End Property

    Private Sub EventList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EventList.SelectedIndexChanged

    End Sub
End Class
End Namespace
