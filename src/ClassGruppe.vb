' Keeps a group of frames placed on a page, stored in the module-wide gruppe array, and the order
' in which its frames are drawn. neu appends a new group to gruppe and numbers it by the shared
' count. addRahmen creates a frame through rahmen(0).add and records its id in the group's 1-based
' frame list feld1. paint draws the listed frames from first to last, so later entries land on
' top, and the reorder methods shift entries in feld1 to change that stacking. A group's id must
' match its slot in gruppe, since addRahmen reaches its own list through gruppe(id).
Imports CALVILIN.ModInit
Imports System.Drawing

Public Class ClassGruppe


    ''' <summary>
    ''' Backing fields for the shared index and count; count is the highest slot neu has filled in
    ''' gruppe.
    ''' </summary>
    Private Shared i21 As Integer
    Private Shared i22 As Integer

    Private i1 As Integer
    Private i2 As Single
    Private i3 As Single
    Private i4 As Single
    Private i5 As Single
    Private i6 As Integer
    Private i7 As Integer
    Private i8 As Integer
    Private i9 As Integer
    Private s1 As String
    Private bool1 As Boolean

    ''' <summary>
    ''' Frame ids in drawing order, from slot 1 to rahmenAnzahl; slot 0 stays unused.
    ''' </summary>
    Private feld1(0) As Integer

    Property Key() As String
        Get
            Return s1
        End Get
        Set(ByVal value As String)
            s1 = value
        End Set
    End Property

    Property id() As Integer
        Get
            Return i1
        End Get
        Set(ByVal value As Integer)
            i1 = value
        End Set
    End Property

    Property x() As Single
        Get
            Return i2
        End Get
        Set(ByVal value As Single)
            i2 = value
        End Set
    End Property

    Property y() As Single
        Get
            Return i3
        End Get
        Set(ByVal value As Single)
            i3 = value
        End Set
    End Property

    Property xAbstand() As Single
        Get
            Return i4
        End Get
        Set(ByVal value As Single)
            i4 = value
        End Set
    End Property

    Property yAbstand() As Single
        Get
            Return i5
        End Get
        Set(ByVal value As Single)
            i5 = value
        End Set
    End Property

    Property xAnzahl() As Integer
        Get
            Return i6
        End Get
        Set(ByVal value As Integer)
            i6 = value
        End Set
    End Property

    Property yAnzahl() As Integer
        Get
            Return i7
        End Get
        Set(ByVal value As Integer)
            i7 = value
        End Set
    End Property

    Property rahmenAnzahl() As Integer
        Get
            Return i8
        End Get
        Set(ByVal value As Integer)
            i8 = value
        End Set
    End Property

    Property seiteNr() As Integer
        Get
            Return i9
        End Get
        Set(ByVal value As Integer)
            i9 = value
        End Set
    End Property

    Property selektierbar() As Boolean
        Get
            Selektierbar = bool1
        End Get
        Set(ByVal value As Boolean)
            bool1 = value
        End Set
    End Property

    ''' <summary>
    ''' Reads or writes one slot of the frame list, so gruppe(n)(k) gives the k-th frame id of group
    ''' n; an index past the array's bound throws.
    ''' </summary>
    Default Property rahmenId(ByVal nr As Integer) As Integer
        Get
            Return feld1(nr)
        End Get
        Set(ByVal value As Integer)
            feld1(nr) = value
        End Set
    End Property

    ''' <summary>
    ''' Lets ClassSeite.reihenfolge hand a page's frame list to the methods below. The array is
    ''' shared, not copied, so their changes land in the page.
    ''' </summary>
    Friend WriteOnly Property liste() As Integer()
        Set(ByVal value As Integer())
            feld1 = value
        End Set
    End Property

    Shared Property index() As Integer
        Get
            Return i21
        End Get
        Set(ByVal value As Integer)
            i21 = value
        End Set
    End Property

    Shared Property count() As Integer
        Get
            Return i22
        End Get
        Set(ByVal value As Integer)
            i22 = value
        End Set
    End Property


    ''' <summary>
    ''' Slot 0 of gruppe is never filled here: with count at 0 the first group lands in slot 1 and
    ''' gets id 1, and the returned number is both its id and its slot.
    ''' </summary>
    Function neu(ByVal p_seite As Integer) As Integer
        count = count + 1
        ReDim Preserve gruppe(count)
        gruppe(count) = New ClassGruppe
        With gruppe(count)
            .y = 0
            .x = 0
            .xAnzahl = 1
            .yAnzahl = 1
            .xAbstand = 0
            .yAbstand = 0
            .seiteNr = p_seite
            .rahmenAnzahl = 0
            .id = count
        End With
        neu = count
    End Function

    Public Function addRahmen(ByVal p_rahmentyp As String) As Integer
        Dim id1 As Integer

        rahmenAnzahl += 1

        ' Keeps one spare slot past the new count: with 2 frames already listed, the count becomes
        ' 3, the list grows to bound 4, and the new id goes to slot 3.
        ReDim Preserve gruppe(id).feld1(gruppe(id).rahmenAnzahl + 1)

        id1 = rahmen(0).add(p_rahmentyp, id, id)

        gruppe(id)(gruppe(id).rahmenAnzahl) = id1
        Return id1
    End Function

    Sub paint(ByVal gr As Graphics)
        Dim intA As Integer
        Dim errx As Exception

        If rahmenAnzahl > 0 Then
            For intA = 1 To rahmenAnzahl
                ' A frame that fails to paint is skipped, so the rest of the group still draws.
                Try
                    rahmen(rahmen(0).getIndex(rahmenId(intA))).paint(gr)
                Catch errx
                End Try
            Next intA
        End If

    End Sub

    ''' <summary>
    ''' Removes idRahmen from the list by shifting later ids one slot left, then dropping the last
    ''' slot. With list 5,7,9 and id 7 found at slot 2, slot 2 takes 9, the count falls to 2 and the
    ''' list becomes 5,9. An id in the last slot needs no shift, because the truncation drops it.
    ''' </summary>
    Public Sub rahmenDeleteListe(ByVal idRahmen As Integer)
        Dim intA As Integer
        Dim intB As Integer

        'suchen
        If rahmenAnzahl > 1 Then
            For intA = 1 To rahmenAnzahl - 1
                If rahmenId(intA) = idRahmen Then
                    'ab hier weiter
                    If intA < rahmenAnzahl Then
                        For intB = intA To rahmenAnzahl - 1
                            rahmenId(intB) = rahmenId(intB + 1)
                        Next
                    End If
                    Exit For
                End If
            Next intA
        End If

        rahmenAnzahl -= 1
        ReDim Preserve feld1(rahmenAnzahl)
    End Sub

    ''' <summary>
    ''' Moves the id to the last slot, which paint draws last and so on top: list 5,7,9 with id 5
    ''' becomes 7,9,5. An id that is already last is left alone.
    ''' </summary>
    Sub rahmenBringToFront(ByVal rahmenId As Integer)
        Dim intA As Integer
        Dim intB As Integer

        For intA = 1 To rahmenAnzahl
            If feld1(intA) = rahmenId Then
                intB = intA
                Exit For
            End If
        Next

        If intB < rahmenAnzahl Then

            For intA = intB To rahmenAnzahl - 1
                feld1(intA) = feld1(intA + 1)
            Next intA
            feld1(rahmenAnzahl) = rahmenId

        End If
    End Sub

    ''' <summary>
    ''' Moves the id to slot 1, which is drawn first and so lies beneath the rest: list 5,7,9 with
    ''' id 9 becomes 9,5,7.
    ''' </summary>
    Sub rahmenBringToBack(ByVal rahmenId As Integer)
        Dim intA As Integer
        Dim intB As Integer

        For intA = 1 To rahmenAnzahl
            If feld1(intA) = rahmenId Then
                intB = intA
                Exit For
            End If
        Next

        If intB > 1 Then

            For intA = intB To 2 Step -1
                feld1(intA) = feld1(intA - 1)
            Next intA
            feld1(1) = rahmenId

        End If
    End Sub

    Sub rahmenBringForward(ByVal rahmenId As Integer)
        Dim intA As Integer
        Dim intB As Integer

        For intA = 1 To rahmenAnzahl
            If feld1(intA) = rahmenId Then
                intB = intA
                Exit For
            End If
        Next

        If intB < rahmenAnzahl Then
            ' Swaps the id with its next neighbour. intA still equals intB here because the search
            ' left through Exit For, so list 5,7,9 with id 7 becomes 5,9,7.
            feld1(intB) = feld1(intA + 1)
            feld1(intB + 1) = rahmenId
        End If
    End Sub

    Sub rahmenBringBackward(ByVal rahmenId As Integer)
        Dim intA As Integer
        Dim intB As Integer

        For intA = 1 To rahmenAnzahl
            If feld1(intA) = rahmenId Then
                intB = intA
                Exit For
            End If
        Next

        If intB > 1 Then
            ' Swaps the id with its previous neighbour, one step lower in drawing order: list
            ' 5,7,9 with id 7 becomes 7,5,9.
            feld1(intB) = feld1(intA - 1)
            feld1(intB - 1) = rahmenId
        End If
    End Sub


End Class
