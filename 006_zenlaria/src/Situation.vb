''' <summary>
''' Abstract, serializable base for a situation record that holds a name, a position string, comment
''' words, a frequency, an ordinal index, an image and a film sequence string. Subclasses supply
''' clone and isPhysical. Instances sort through IComparable: first by the six digits packed into
''' the position, then by situationIndex, so that equal positions keep their index order.
''' </summary>
<Serializable()> Public MustInherit Class Situation
    Implements IComparable

    Protected name As String
    Protected position As String
    Protected comment() As String
    ''' <summary>
    ''' The default frequency of "0" per Text_.week means getNumberOfTimes and getTimeUnit can be
    ''' called before setFrequency without hitting Nothing.
    ''' </summary>
    Protected freq As Frequency = New Frequency("0", Text_.week)
    Protected situationIndex As Integer
    Protected i As Image
    Protected filmSeq As String

    Public Overridable Function clone() As Situation
    End Function

    Public Function getComment() As String()
        Return comment
    End Function

    ''' <summary>
    ''' Each word is followed by a single space, so {"left", "arm"} becomes "left arm " with a
    ''' trailing space. A missing array yields "".
    ''' </summary>
    Public Function getCommentAsString() As String
        If comment Is Nothing Then
            Return ""
        End If
        Dim i As Integer
        Dim s As String
        For i = 0 To comment.Length - 1
            s += comment(i) & " "
        Next
        Return s
    End Function

    Public Function getFrequency() As Frequency
        Return freq
    End Function

    Public Function getName() As String
        Return name
    End Function

    Public Sub setFilmSeq(ByVal bytes As String)
        Me.filmSeq = bytes
    End Sub

    Public Function getNumberOfTimes() As String
        Return freq.getNumberOfTimes
    End Function

    Public Function getPosition() As String
        Return position
    End Function

    Public Function getSituationIndex() As Integer
        Return situationIndex
    End Function

    Public Function getTimeUnit() As String
        Return freq.getTimeUnit
    End Function

    Public Overridable Function isPhysical() As Boolean
    End Function

    Public Sub setComment(ByVal comment() As String)
        Me.comment = comment
    End Sub

    Public Sub setFrequency(ByVal freq As Frequency)
        Me.freq = freq
    End Sub

    Public Sub setName(ByVal name As String)
        Me.name = name
    End Sub

    Public Sub setPosition(ByVal pos As String)
        Me.position = pos
    End Sub

    Public Sub setSituationIndex(ByVal situationIndex As Integer)
        Me.situationIndex = situationIndex
    End Sub

    Public Sub setImage(ByVal i As Image)
        Me.i = i
    End Sub
    Public Function getImage() As Image
        Return i
    End Function
    ''' <summary>
    ''' Subtracts one with no lower bound, so repeated calls can take the index to zero or below.
    ''' </summary>
    Public Sub decreaseIndex()
        situationIndex = situationIndex - 1
    End Sub

    Public Function CompareTo(ByVal x As Object) As Integer Implements System.IComparable.CompareTo
        If (TypeOf x Is Situation) Then

            Dim s1, s2 As Integer

            Dim sit2 As Situation = CType(x, Situation)

            ' Takes the two-character groups at offsets 0, 3 and 6 and skips the characters at 2
            ' and 5. For example, "12x34x56" becomes "123456", which converts to 123456. A
            ' position shorter than eight characters, or a group that is not numeric, throws here.
            s1 = CType(Me.position.Substring(0, 2) + Me.position.Substring(3, 2) + Me.position.Substring(6, 2), Integer)
            s2 = CType(sit2.position.Substring(0, 2) + sit2.position.Substring(3, 2) + sit2.position.Substring(6, 2), Integer)

            If s1 > s2 Then
                Return 1
            ElseIf s1 < s2 Then
                Return -1
            Else
                ' When the positions match, the lower situationIndex sorts first.
                If situationIndex > sit2.situationIndex Then
                    Return 1
                ElseIf situationIndex < sit2.situationIndex Then
                    Return -1
                Else
                    Return 0
                End If
            End If
        End If
        ' Any object that is not a Situation compares as equal.
        Return 0
    End Function

    Public Function getFilmSeq() As String
        Return Me.filmSeq
    End Function

    Public Function hasFilmSeq() As Boolean
        ' A filmSeq of Nothing throws on .Length, and the Catch turns that into False, as it does
        ' for an empty string.
        Try
            Return filmSeq.Length > 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub deleteFilmSeq()
        Me.filmSeq = Nothing
    End Sub

    ''' <summary>
    ''' Despite its name, this returns the same String as getTimeUnit, with no conversion to a
    ''' number.
    ''' </summary>
    Public Function getTimeUnitAsInt() As String
        Return Me.freq.getTimeUnit
    End Function

End Class
