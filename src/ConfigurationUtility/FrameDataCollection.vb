' Keeps an ordered list of 16-byte frames, each with a description, and saves and loads that list
' as XML. AddFrame and Insert copy the bytes into fresh arrays, while SetFrame and Swap store the
' given frames as they are. Sort reads bytes 2–4 and 6–8 of each frame as BCD date and time
' fields, then orders the stored list by that timestamp. The frames are also split into two
' filtered lists by bit 7 of byte 0.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Namespace ConfigurationUtility
Public Structure FrameData
    Public Frame() As Byte '16 bytes
    Public Description As String
    ''' <summary>
    ''' Allocates a new 16-byte array and sets bytes 0–11 to a fixed pattern; bytes 12–15 stay zero
    ''' from the ReDim.
    ''' </summary>
    Public Sub Init()
        ReDim Frame(15)
        Frame(0) = &HE1
        Frame(1) = &H20
        Frame(2) = &H9
        Frame(3) = &H1
        Frame(4) = &H1
        Frame(5) = &H1
        Frame(6) = &H0
        Frame(7) = &H0
        Frame(8) = &H0
        Frame(9) = &H0
        Frame(10) = &H0
        Frame(11) = &H0
    End Sub
    ''' <summary>
    ''' Init first allocates a 16-byte array, then Frame is copied over it, so Frame must be
    ''' non-null and no longer than 16 bytes or Array.Copy throws.
    ''' </summary>
    Public Function Clone() As FrameData
        Dim ret As FrameData
        ret = New FrameData
        ret.Description = Description
        ret.Init()
        Array.Copy(Frame, ret.Frame, Frame.Length)
        Return ret
    End Function
End Structure

Public Class FrameDataCollection

    ''' <summary>
    ''' Each list item is written as a &lt;Frame&gt; element of type FrameData, which lets
    ''' XmlSerializer handle the untyped ArrayList in both directions.
    ''' </summary>
    <XmlElement("Frame", GetType(FrameData))> _
    Public frames As New ArrayList

    ''' <summary>
    ''' A missing file returns False and leaves the current frames unchanged. A readable file
    ''' replaces the whole list rather than merging with it. Because DTD processing is prohibited, a
    ''' file that contains a DTD makes Deserialize throw.
    ''' </summary>
    Public Function Load(ByVal filename As String) As Boolean
        'return true if a file is loaded and false otherwise
        If File.Exists(filename) Then
            Dim newFrames As FrameDataCollection
            Dim reader As XmlSerializer = New XmlSerializer(GetType(FrameDataCollection))
            Using stream As New FileStream(filename, FileMode.Open)
                newFrames = CType(reader.Deserialize(XmlReader.Create(stream, New XmlReaderSettings() With {.DtdProcessing = DtdProcessing.Prohibit})), FrameDataCollection)
                frames = newFrames.frames
            End Using
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Serializes this instance, including the frames list, and overwrites any existing file at
    ''' that path.
    ''' </summary>
    Public Function Save(ByVal filename As String) As Boolean
        Dim writer As New System.IO.StreamWriter(filename)
        Dim x_serial As New XmlSerializer(GetType(FrameDataCollection))
        x_serial.Serialize(writer, Me)
        writer.Close()
        Return True
    End Function

    Public ReadOnly Property Count() As Integer
        Get
            Return frames.Count
        End Get
    End Property

    ''' <summary>
    ''' Always copies 16 bytes into a new array, so the source Frame needs at least 16 bytes. Later
    ''' changes to the caller's array do not reach the stored frame.
    ''' </summary>
    Public Sub AddFrame(ByVal frame As FrameData)
        Dim new_frame As New FrameData
        new_frame.Init()
        new_frame.Description = frame.Description
        Array.Copy(frame.Frame, new_frame.Frame, new_frame.Frame.Length)
        frames.Add(new_frame)
    End Sub

    ''' <summary>
    ''' Later frames shift down one index, so indices the caller kept become off by one.
    ''' </summary>
    Public Sub DeleteFrame(ByVal id As Integer)
        frames.RemoveAt(id)
    End Sub
    Public Sub DeleteAllFrames()
        frames.Clear()
    End Sub
    ''' <summary>
    ''' Unlike AddFrame and Insert, the frame's byte array is stored as given, without copying.
    ''' </summary>
    Public Sub SetFrame(ByVal id As Integer, ByVal frame As FrameData)
        frames(id) = frame
    End Sub
    Public Function GetFrame(ByVal id As Integer) As FrameData
        Dim ret As FrameData = frames(id)
        Return ret
    End Function
    ''' <summary>
    ''' Both frames are read before either is written, so the order of the two SetFrame calls does
    ''' not matter. Equal ids leave the list unchanged.
    ''' </summary>
    Public Sub Swap(ByVal id1 As Integer, ByVal id2 As Integer)
        Dim f1 As FrameData = frames(id1)
        Dim f2 As FrameData = frames(id2)
        SetFrame(id1, f2)
        SetFrame(id2, f1)
    End Sub
    ''' <summary>
    ''' Copies the bytes the same way AddFrame does. An id equal to Count appends the frame at the
    ''' end.
    ''' </summary>
    Public Sub Insert(ByVal id As Integer, ByVal frame As FrameData)
        Dim new_frame As New FrameData
        new_frame.Init()
        new_frame.Description = frame.Description
        Array.Copy(frame.Frame, new_frame.Frame, new_frame.Frame.Length)
        frames.Insert(id, new_frame)
    End Sub
    ''' <summary>
    ''' True when ALDAVOLib.Math.GetBit reports bit 7 of byte 0 as set.
    ''' </summary>
    Public Function IsSecondsMatched(ByVal frame As FrameData) As Boolean
        Dim ret As Boolean
        Dim bit As Byte
        bit = ALDAVOLib.Math.GetBit(frame.Frame(0), 7)
        ret = bit > 0
        Return ret
    End Function
    ''' <summary>
    ''' Keeps the stored order of the frames that pass the filter.
    ''' </summary>
    Public Function GetEventsWithSeconds() As ArrayList
        Dim ret As New ArrayList
        Dim i As Integer
        For i = 0 To frames.Count - 1
            If IsSecondsMatched(frames(i)) Then
                ret.Add(frames(i))
            End If
        Next
        Return ret
    End Function
    Public Function GetEventsWithoutSeconds() As ArrayList
        Dim ret As New ArrayList
        Dim i As Integer
        For i = 0 To frames.Count - 1
            If Not IsSecondsMatched(frames(i)) Then
                ret.Add(frames(i))
            End If
        Next
        Return ret
    End Function
    ''' <summary>
    ''' Because frames is passed by reference, this reorders the stored list itself as well as
    ''' returning a copy.
    ''' </summary>
    Public Function Sort() As ArrayList
        Return SortEvents(frames)
    End Function

    ''' <summary>
    ''' Exchange sort: each position i is compared with every later j and swapped whenever i's date
    ''' is later, so after each outer pass the earliest remaining frame sits at i. For example,
    ''' dates at indices 0, 1, 2 ordered B, C, A become A, C, B after i=0 and A, B, C after i=1.
    ''' Equal dates are never swapped. Any frame with an invalid date makes GetDate throw.
    ''' </summary>
    Public Function SortEvents(ByVal events As ArrayList) As ArrayList
        Dim count As Integer = events.Count
        Dim i, j As Integer
        Dim date1, date2 As DateTime
        Dim frame1, frame2 As FrameData


        For i = 0 To count - 2
            For j = i + 1 To count - 1
                frame1 = events(i)
                frame2 = events(j)
                date1 = GetDate(frame1)
                date2 = GetDate(frame2)
                If date1 > date2 Then
                    'do swap
                    Dim tmp As FrameData = frame1.Clone
                    events(i) = frame2
                    events(j) = tmp
                End If
            Next
        Next

        Dim return_value As New ArrayList
        return_value.AddRange(events)
        Return return_value
    End Function

    ''' <summary>
    ''' Byte 5 is not read. The converted byte 2 is added to 2000 to get the year. New DateTime
    ''' throws if any converted field is out of range, for example a month of 0.
    ''' </summary>
    Private Function GetDate(ByVal frame As FrameData) As DateTime
        Dim ret As DateTime
        Dim year As Integer
        Dim month, day, hour, min, sec As Integer
        year = ALDAVOLib.Math.ConvertFromBCD(frame.Frame(2))
        month = ALDAVOLib.Math.ConvertFromBCD(frame.Frame(3))
        day = ALDAVOLib.Math.ConvertFromBCD(frame.Frame(4))
        hour = ALDAVOLib.Math.ConvertFromBCD(frame.Frame(6))
        min = ALDAVOLib.Math.ConvertFromBCD(frame.Frame(7))
        sec = ALDAVOLib.Math.ConvertFromBCD(frame.Frame(8))
        ret = New DateTime(2000 + year, month, day, hour, min, sec)
        Return ret
    End Function
End Class
End Namespace
