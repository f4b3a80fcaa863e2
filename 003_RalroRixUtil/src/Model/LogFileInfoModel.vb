' Describes one log file for display: its FileInfo, a date, a current-log flag, and a "name
' (size)" label built from the file length.
Imports System.IO

Namespace Model
    Public Class LogFileInfoModel
        Public Property FileNameDate As Date
        Public Property FileInfo As FileInfo

        Public Property IsCurrentLog As Boolean
        ''' <summary>
        ''' ファイル名を取得します（サンプル. ApplicationLog.20191014100555001）
        ''' </summary>
        Public ReadOnly Property FileName() As String
            Get
                Return FileInfo.Name
            End Get
        End Property

        ''' <summary>
        ''' Gives text such as "app.log (1.5MB)"; FileInfo must be set before this is read.
        ''' </summary>
        Public ReadOnly Property FileNamePlusSize() As String
            Get
                Dim sb As New System.Text.StringBuilder
                sb.Append(FileName)
                sb.Append(Space(1))
                sb.Append("("c)
                sb.Append(FileSize())
                sb.Append(")"c)
                Return sb.ToString
            End Get
        End Property

        ''' <summary>
        ''' Picks the largest 1024-based unit the length reaches and rounds up to one decimal:
        ''' 1,572,864 bytes gives Ceiling(15.0)/10 = 1.5MB, and 1,100,000 bytes gives
        ''' Ceiling(10.49)/10 = 1.1MB. Anything under 1 MiB is shown in KB, so 0 bytes reads "0KB"
        ''' and 1 byte rounds up to "0.1KB".
        ''' </summary>
        Private Function FileSize() As String
            Dim fsize As Long = FileInfo.Length
            Dim sb As New System.Text.StringBuilder

            If fsize >= 1099511627776 Then
                sb.Append(Math.Ceiling(fsize * 10 / 1099511627776) / 10)
                sb.Append("TB")
            ElseIf fsize >= 1073741824 Then
                sb.Append(Math.Ceiling(fsize * 10 / 1073741824) / 10)
                sb.Append("GB")
            ElseIf fsize >= 1048576 Then
                sb.Append(Math.Ceiling(fsize * 10 / 1048576) / 10)
                sb.Append("MB")
            Else
                sb.Append(Math.Ceiling(fsize * 10 / 1024) / 10)
                sb.Append("KB")
            End If
            Return sb.ToString
        End Function
    End Class
End Namespace
