Imports Xunit

' Starts the stand-in services once for the whole test run.
Public Class StandInFixture

    Private Shared m_bStarted As Boolean

    Public Sub New()
        SyncLock GetType(StandInFixture)
            If Not m_bStarted Then
                Stubs.Program.Start()
                m_bStarted = True
            End If
        End SyncLock
    End Sub

End Class

<CollectionDefinition("StandIn")>
Public Class StandInCollection
    Implements ICollectionFixture(Of StandInFixture)
End Class
