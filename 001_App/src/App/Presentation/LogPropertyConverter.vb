' Lets one converter show any property of a log entry. The bound LogReadPosition is resolved to a
' log object through LogUtil.GetLog. The converter parameter, cast to String, names the property
' that ReflectionUtil.GetProperty reads from that object.
Imports System.Globalization
Imports System.Windows.Data
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Util

Namespace App.Presentation
Public NotInheritable Class LogPropertyConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        Return ReflectionUtil.GetProperty(LogUtil.GetLog(CType(value, LogReadPosition)), CType(parameter, String))
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException
    End Function
End Class
End Namespace
