''' <summary>
''' Keeps one lazily created manager that tracks the situation currently being edited or viewed.
''' Creation, deletion and navigation go through the info object from SituationsAndInfoManager, and
''' currentSituation is set to whatever that object returns.
''' </summary>
Public Class SituationManager
    Private Shared theInstance As SituationManager
    Private currentSituation As Situation

    ''' <summary>
    ''' The instance is created on the first call and reused by every later call.
    ''' </summary>
    Public Shared Function getInstance() As SituationManager
        If theInstance Is Nothing Then
            theInstance = New SituationManager
        End If
        Return theInstance
    End Function

    Public Function getSituation() As Situation
        Return Me.currentSituation
    End Function

    Public Sub clear()
        currentSituation = Nothing
    End Sub

    ''' <summary>
    ''' The new situation only gets its index here and is not added to the info object. For example,
    ''' with 3 stored situations it gets index 4. Adding it takes a later setSituation(sit, True).
    ''' </summary>
    Public Sub makeSituation(ByVal isPhysical As Boolean)
        If isPhysical Then
            currentSituation = New PhysicalSituation
        Else
            currentSituation = New PsychologicalSituation
        End If

        currentSituation.setSituationIndex(SituationsAndInfoManager.getInstance.getInfo.getNumberOfSits + 1)

    End Sub

    Public Sub deleteSituation()
        ' currentSituation becomes whatever the info object returns after it deletes.
        currentSituation = SituationsAndInfoManager.getInstance.getInfo.deleteSituation()

    End Sub

    Public Sub nextSituation()
        ' With no stored situations the call does nothing and currentSituation stays as it was,
        ' and the same holds for the three methods below.
        If SituationsAndInfoManager.getInstance.getInfo.getNumberOfSits > 0 Then
            currentSituation = SituationsAndInfoManager.getInstance.getInfo.nextSituation()
        End If
    End Sub
    Public Sub previousSituation()
        If SituationsAndInfoManager.getInstance.getInfo.getNumberOfSits > 0 Then
            currentSituation = SituationsAndInfoManager.getInstance.getInfo.previousSituation()
        End If
    End Sub
    Public Sub firstSituation()
        If SituationsAndInfoManager.getInstance.getInfo.getNumberOfSits > 0 Then
            currentSituation = SituationsAndInfoManager.getInstance.getInfo.firstSituation()
        End If
    End Sub
    Public Sub lastSituation()
        If SituationsAndInfoManager.getInstance.getInfo.getNumberOfSits > 0 Then
            currentSituation = SituationsAndInfoManager.getInstance.getInfo.lastSituation()
        End If
    End Sub
    Public Sub setSituation(ByVal sit As Situation)
        currentSituation = sit
    End Sub

    ''' <summary>
    ''' A new situation is added without becoming current. An existing one is handed to
    ''' changeSituation, and its return value becomes current.
    ''' </summary>
    Public Sub setSituation(ByVal sit As Situation, ByVal isNew As Boolean)
        If isNew Then
            SituationsAndInfoManager.getInstance.getInfo.addSit(sit)
        Else
            currentSituation = SituationsAndInfoManager.getInstance.getInfo.changeSituation(sit)
        End If
    End Sub

End Class
