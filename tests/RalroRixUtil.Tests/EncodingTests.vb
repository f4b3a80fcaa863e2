Imports System.Text
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Util

''' <summary>
''' Entry names stored as bytes, decoded as the zip, tar and cab entries decode them: detected
''' when the code page is automatic, else in the chosen code page.
''' </summary>
Public Class EncodingTests

    Public Sub New()
        MultiLanguageUtil.Initialize()
    End Sub

    <Fact>
    Public Sub Utf16NameIsRecognised()
        Assert.Equal("docs/readme.txt", MultiLanguageUtil.GetString(Encoding.Unicode.GetBytes("docs/readme.txt")))
    End Sub

    <Fact>
    Public Sub ShiftJisNameIsDetected()
        Dim name As String = "フォルダ/日本語のファイル名.txt"
        Assert.Equal(name, MultiLanguageUtil.GetString(Encoding.GetEncoding(932).GetBytes(name)))
    End Sub

    ''' <summary>
    ''' Short names give the detector little to go on: EUC-JP kana also read as Shift_JIS
    ''' half-width kana, and a Latin name also reads as Shift_JIS.
    ''' </summary>
    <Theory>
    <InlineData("あいう.txt", 51932)>
    <InlineData("école.txt", 1252)>
    Public Sub ShortNameIsDetected(name As String, codePage As Integer)
        Assert.Equal(name, MultiLanguageUtil.GetString(Encoding.GetEncoding(codePage).GetBytes(name)))
    End Sub

    <Fact>
    Public Sub ChosenCodePageDecodesUpToTheFirstNul()
        Dim bytes As Byte() = Encoding.GetEncoding(932).GetBytes("日本語.txt" & ChrW(0) & "x")
        Assert.Equal("日本語.txt", MultiLanguageUtil.GetString(bytes, Encoding.GetEncoding(932)))
    End Sub

    <Fact>
    Public Sub UndetectableBytesThrowDetectEncodingException()
        Assert.Throws(Of DetectEncodingException)(Function() MultiLanguageUtil.GetString(New Byte() {&H80, &H81, &HFF}))
    End Sub
End Class
