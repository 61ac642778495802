''' <summary>
''' Keeps a list of entries, each an id and a winkel value, in the shared rtf array, with the shared
''' count holding the highest used slot. neu appends at a new last slot and delete closes the gap by
''' shifting later entries down. getIndex does the linear id lookup that delete relies on. clear
''' resets the list to a single blank slot 0. save and load use file number 1, which must already be
''' open, and walk a fixed 34-record layout in the same order. Only count carries a real value in
''' that layout.
''' </summary>
Public Class ClassRTF
    Protected i1, i2 As Integer
    Private Shared share1, share2 As Integer
    '----------------------------------------------------
    Public Property id() As Integer
        Get
            Return i1
        End Get
        Set(ByVal value As Integer)
            i1 = value
        End Set
    End Property
    Public Property winkel() As Integer
        Get
            Return i2
        End Get
        Set(ByVal value As Integer)
            i2 = value
        End Set
    End Property
    '----------------------------------------------------
    Public Shared Property count() As Integer
        Get
            Return share1
        End Get
        Set(ByVal value As Integer)
            share1 = value
        End Set
    End Property
    Public Shared Property index() As Integer
        Get
            Return share2
        End Get
        Set(ByVal value As Integer)
            share2 = value
        End Set
    End Property
    '----------------------------------------------------
    Public Function getIndex(p_id As Integer) As Integer
        Dim i As Integer

        ' The scan includes slot count, because valid slots run from 0 to count.
        For i = 0 To ClassRTF.count
            If (rtf(i).id = p_id) Then
                Return i
            End If
        Next

        ' -1 means no slot holds p_id; with duplicate ids, the lowest slot wins.
        Return -1
    End Function
    Public Sub delete(p_id As Integer)
        Dim p_index As Integer
        Dim i As Integer

        p_index = getIndex(p_id)

        ' The last slot needs no shift, so copying happens only when an entry follows the removed
        ' one.
        If (p_index < ClassRTF.count) Then
            For i = p_index To (ClassRTF.count - 1)
                ' Each successor is copied into a fresh object rather than shared. For example,
                ' with count=3 and the match at slot 1, slot 2 moves to 1 and slot 3 moves to 2.
                rtf(i) = copy(rtf(i + 1))
            Next
        End If

        ClassRTF.count = ClassRTF.count - 1
        ' Preserve keeps slots 0 to count and drops the now-duplicated last slot.
        ReDim Preserve rtf(ClassRTF.count)
    End Sub
    Public Function copy(ByVal form As ClassRTF) As ClassRTF
        Dim tmp As New ClassRTF()
        tmp.id = form.id
        tmp.winkel = form.winkel
        Return tmp
    End Function
    Public Sub neu(p_id As Integer)
        ClassRTF.count = ClassRTF.count + 1
        ' The array grows by one before the new slot is written. Without that, the next line would
        ' index past the end.
        ReDim Preserve rtf(ClassRTF.count)
        rtf(ClassRTF.count) = New ClassRTF()
        With rtf(ClassRTF.count)
            .id = p_id
        End With
    End Sub
    Public Sub paint(p_gr As Graphics)

    End Sub
    '----------------------------------------------------
    Public Sub clear()
        ClassRTF.count = 0
        ' After this, only slot 0 exists, holding a blank entry with id and winkel both 0.
        ReDim rtf(ClassRTF.count)
        rtf(ClassRTF.count) = New ClassRTF()
    End Sub
    '----------------------------------------------------
    Public Sub save()
        Dim ds As Single = 0.0F

        ' Record 0 is the entry count. Records 1 to 33 are placeholders that keep the layout
        ' fixed.
        WriteLine(1, count) '0
        WriteLine(1, "") '1
        WriteLine(1, "") '2
        WriteLine(1, "") '3 
        WriteLine(1, "") '4
        WriteLine(1, "") '5
        WriteLine(1, "") '6
        WriteLine(1, "") '7
        WriteLine(1, "") '8
        WriteLine(1, "") '9
        WriteLine(1, "") '10
        WriteLine(1, ds) '11
        WriteLine(1, ds) '12
        WriteLine(1, ds) '13
        WriteLine(1, ds) '14
        WriteLine(1, ds) '15
        WriteLine(1, ds) '16
        WriteLine(1, ds) '17
        WriteLine(1, ds) '18
        WriteLine(1, ds) '19
        WriteLine(1, ds) '20
        WriteLine(1, False) '21 'print
        WriteLine(1, False) '22 'erstellt
        WriteLine(1, False) '23 
        WriteLine(1, False) '24 
        WriteLine(1, False) '25 
        WriteLine(1, False) '26 
        WriteLine(1, False) '27 
        WriteLine(1, False) '28 
        WriteLine(1, False) '29 
        WriteLine(1, False) '30 
        WriteLine(1, Color.Black.ToArgb) '31
        WriteLine(1, Color.Black.ToArgb) '32
        WriteLine(1, Color.Black.ToArgb) '33
    End Sub
    Public Sub load()
        Dim p_single As Single
        Dim p_boolean As Boolean
        Dim p_color As Color
        Dim p_string As String = ""

        ' Reading must follow the write order of save exactly. Only count is kept, and every later
        ' record is read and overwritten.
        Input(1, count)

        Input(1, p_string) '1
        Input(1, p_string) '2
        Input(1, p_string) '3
        Input(1, p_string) '4
        Input(1, p_string) '5
        Input(1, p_string) '6
        Input(1, p_string) '7
        Input(1, p_string) '8
        Input(1, p_string) '9
        Input(1, p_string) '10

        ' The records are typed as Single, Boolean and then Integer, matching the values save
        ' wrote at each position.
        Input(1, p_single) '11
        Input(1, p_single) '12
        Input(1, p_single) '13
        Input(1, p_single) '14
        Input(1, p_single) '15
        Input(1, p_single) '16
        Input(1, p_single) '17
        Input(1, p_single) '18
        Input(1, p_single) '19
        Input(1, p_single) '20

        Input(1, p_boolean) '21 'print
        Input(1, p_boolean) '22
        Input(1, p_boolean) '23
        Input(1, p_boolean) '24
        Input(1, p_boolean) '25
        Input(1, p_boolean) '26
        Input(1, p_boolean) '27
        Input(1, p_boolean) '28
        Input(1, p_boolean) '29
        Input(1, p_boolean) '30

        Input(1, p_color.ToArgb) '31
        Input(1, p_color.ToArgb) '32
        Input(1, p_color.ToArgb) '33
    End Sub
End Class
