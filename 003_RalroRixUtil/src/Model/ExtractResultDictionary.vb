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
        ''' Moves an entry forward only. NO_EXTRACT can go to any other status, EXTRACTED only to
        ''' CANCEL or ERR, and CANCEL only to ERR. ERR is final. Returns False, changing nothing,
        ''' when the key is absent, the status is the same, or the move is not allowed; it never
        ''' adds a key.
        ''' </summary>
        Public Overloads Function ChallengingUpdate(key As AbstractFileModel, status As ExtractStatus) As Boolean
            Dim result As Boolean = False
            Dim beforeStatus As ExtractStatus = ExtractStatus.NO_EXTRACT
            If ContainsKey(key) = True Then
                beforeStatus = Me(key)
                Select Case beforeStatus
                    Case ExtractStatus.NO_EXTRACT
                        If status = ExtractStatus.ERR OrElse
                                        status = ExtractStatus.CANCEL OrElse
                                        status = ExtractStatus.EXTRACTED Then
                            Me(key) = status
                            result = True
                        End If
                    Case ExtractStatus.CANCEL
                        If status = ExtractStatus.ERR Then
                            Me(key) = status
                            result = True
                        End If
                    Case ExtractStatus.EXTRACTED
                        If status = ExtractStatus.ERR OrElse
                           status = ExtractStatus.CANCEL Then
                            Me(key) = status
                            result = True
                        End If
                    Case ExtractStatus.ERR
                End Select
            End If
            Return result
        End Function

    End Class
End Namespace
