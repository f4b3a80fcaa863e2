' Tracks the extraction status of each file model and lets concurrent workers move a status only
' forward. ChallengingUpdate reads the current value and then swaps it with TryUpdate, which
' succeeds only if no other thread changed that value in between.
Imports RalroRixUtil.Archiver.Extract

Namespace Model
    <Serializable>
    Public Class ExtractResultDictionary
        Inherits Concurrent.ConcurrentDictionary(Of AbstractFileModel, ExtractStatus)

        Enum ExtractStatus
            NO_EXTRACT = 0
            CANCEL = 1
            EXTRACTED = 2
            ERR = 3
        End Enum

        ''' <summary>
        ''' The allowed moves rank the states NO_EXTRACT &lt; EXTRACTED &lt; CANCEL &lt; ERR, and a
        ''' status only climbs: EXTRACTED may become CANCEL, CANCEL never becomes EXTRACTED, and ERR
        ''' is final. Returns False for a key not in the dictionary (it is never added), for a move
        ''' to the same or a lower state, and when the status is already ERR.
        ''' </summary>
        Public Overloads Function ChallengingUpdate(key As AbstractFileModel, status As ExtractStatus) As Boolean
            Dim result As Boolean = False
            Dim beforeStatus As ExtractStatus = ExtractStatus.NO_EXTRACT
            Dim retry As Boolean
            Do
                retry = False
                ' When TryUpdate loses a race, the loop re-reads the newer value and judges the
                ' move again; for example, a CANCEL request that finds ERR written in the meantime
                ' ends with False.
                If TryGetValue(key, beforeStatus) = True Then
                    Select Case beforeStatus
                        Case ExtractStatus.NO_EXTRACT
                            If status = ExtractStatus.ERR OrElse
                                            status = ExtractStatus.CANCEL OrElse
                                            status = ExtractStatus.EXTRACTED Then
                                result = TryUpdate(key, status, beforeStatus)
                                retry = Not result
                            End If
                        Case ExtractStatus.CANCEL
                            If status = ExtractStatus.ERR Then
                                result = TryUpdate(key, status, beforeStatus)
                                retry = Not result
                            End If
                        Case ExtractStatus.EXTRACTED
                            If status = ExtractStatus.ERR OrElse
                               status = ExtractStatus.CANCEL Then
                                result = TryUpdate(key, status, beforeStatus)
                                retry = Not result
                            End If
                        Case ExtractStatus.ERR
                    End Select
                End If
            Loop While retry
            Return result
        End Function

    End Class
End Namespace
