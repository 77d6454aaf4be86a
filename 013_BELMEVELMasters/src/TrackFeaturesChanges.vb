''' <summary>
''' Tells a screen (ITrackFeatures.FeaturesChanged) when the company's features change, for as
''' long as the screen is open.
''' </summary>
Public Class TrackFeaturesChanges
    Private Shared ReadOnly mTrackers As New List(Of TrackFeaturesChanges)
    Private ReadOnly mScreen As ITrackFeatures

    Public Sub New(ByVal screen As ITrackFeatures)
        mScreen = screen
        mTrackers.Add(Me)
        Dim frm As Form = TryCast(screen, Form)
        If frm IsNot Nothing Then AddHandler frm.FormClosed, Sub() mTrackers.Remove(Me)
    End Sub

    ''' <summary>The company's features changed: every open screen that tracks them is told.</summary>
    Public Shared Sub NotifyFeaturesChanged()
        For Each t As TrackFeaturesChanges In mTrackers.ToArray()
            t.mScreen.FeaturesChanged()
        Next
    End Sub
End Class
