' Tags types with a string name so a type can later be found by that name through reflection.
Imports System.Reflection

''' <summary>
''' ViewModel的描述属性
''' </summary>
Public NotInheritable Class RegisteredTypeAttribute
    Inherits Attribute
    Private Shared identifyMap As Dictionary(Of String, RegisteredTypeAttribute)
    Private _name As String
    Sub New(ByVal typeName As String)
        _name = typeName
    End Sub
    Public Shared Function GetTypeRegistry() As Dictionary(Of String, RegisteredTypeAttribute)
        Return identifyMap
    End Function
    Public ReadOnly Property Name As String
        Get
            Return _name
        End Get
    End Property
    Public Function ResolveType() As Type
        Return ResolveType(Name)
    End Function
    Public Shared Function ResolveType(ByVal typeName As String) As Type
        ' Only public types of the calling assembly are searched. When reached through the
        ' instance overload, the caller is this assembly.
        Dim types = Reflection.Assembly.GetCallingAssembly().GetExportedTypes()
        For Each candidate As Type In types
            Dim att = candidate.GetCustomAttribute(Of RegisteredTypeAttribute)
            ' The first type whose attribute name matches exactly, case-sensitively, wins. A
            ' Nothing typeName fails here with a null reference.
            If Not att Is Nothing AndAlso typeName.Equals(att.Name) Then
                Return candidate
            End If
        Next
        ' An unmatched name throws instead of returning Nothing.
        Throw New ApplicationException("打开新窗体出错！")
    End Function
End Class
