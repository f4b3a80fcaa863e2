Namespace App

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0")>
    Public NotInheritable Class MessageResources

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Public Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                resourceMan = New Global.System.Resources.ResourceManager("", GetType(MessageResources).Assembly)
            End If
            Return resourceMan
        End Function

        Public Shared Function GetResourceCulture() As Global.System.Globalization.CultureInfo
            Return resourceCulture
        End Function

        Public Shared Sub SetResourceCulture(value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Sub

        Public Shared Function GetPrimaryText() As String
            Return GetResourceManager().GetString("", resourceCulture)
        End Function

        Public Shared Function GetSecondaryText() As String
            Return GetResourceManager().GetString("", resourceCulture)
        End Function
    End Class
End Namespace
