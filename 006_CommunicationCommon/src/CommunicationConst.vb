''' <summary>
''' Shared constants for inter-process messaging: status codes, pointer-sized return values, a
''' command-line option and data-kind selectors.
''' </summary>
Public Class CommunicationConst

    Public Enum InterProcessStatus
        OK = 10
        NG = 0
    End Enum

    Public Shared ReadOnly RETCODE_OK As IntPtr = IntPtr.Zero
    Public Shared ReadOnly RETCODE_ERROR As IntPtr = New IntPtr(9)

    Public Const OPTION_ARG_SIMPLE = "-simple"

    Public Const DW_DATA_INFO = 0
    Public Const DW_DATA_STATUS = 1

End Class
