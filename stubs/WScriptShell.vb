' Stand-in for the COM object WScript.Shell (Windows Script Host), which CreateObject("WScript.Shell")
' finds by its ProgId; Mono has no COM to create it from. Only what the code calls: CreateShortcut(path)
' returns a shortcut whose TargetPath is read from the .lnk file (Shell Link binary format,
' [MS-SHLLINK]: the local path from LinkInfo, else from the item ID list, else the relative path)
' or from the URL= line of a .url file; Description, WindowStyle and TargetPath set, Save writes
' a .lnk file (header, LinkInfo with the local path, the description) that Windows and this reader read.
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WScriptShell
    Public Function CreateShortcut(ByVal PathLink As String) As Object
        Return New WshShortcut(PathLink)
    End Function
End Class

Public Class WshShortcut
    Private Shared ReadOnly LinkClsid As New Guid("00021401-0000-0000-C000-000000000046")
    Private ReadOnly FullName As String
    Public Property TargetPath As String = ""
    Public Property Description As String = ""
    Public Property WindowStyle As Integer = 1

    Public Sub New(ByVal PathLink As String)
        FullName = PathLink
        Dim ext As String = Path.GetExtension(PathLink).ToLowerInvariant()
        If ext <> ".lnk" AndAlso ext <> ".url" Then
            Throw New ArgumentException("The shortcut pathname must end with .lnk or .url.")
        End If
        If Not File.Exists(PathLink) Then Return
        If ext = ".url" Then
            For Each line As String In File.ReadAllLines(PathLink)
                If line.StartsWith("URL=", StringComparison.OrdinalIgnoreCase) Then TargetPath = line.Substring(4)
            Next
        Else
            Read(File.ReadAllBytes(PathLink))
        End If
    End Sub

    Private Sub Read(ByVal b As Byte())
        If b.Length < &H4C OrElse BitConverter.ToInt32(b, 0) <> &H4C OrElse New Guid(SubArray(b, 4, 16)) <> LinkClsid Then
            Throw New IOException("Not a shell link: " & FullName)
        End If
        Dim flags As Integer = BitConverter.ToInt32(b, &H14)
        WindowStyle = BitConverter.ToInt32(b, &H3C)
        Dim pos As Integer = &H4C
        Dim idListPath As String = ""
        If (flags And 1) <> 0 Then
            idListPath = ReadIdList(b, pos + 2, pos + 2 + BitConverter.ToUInt16(b, pos))
            pos += 2 + BitConverter.ToUInt16(b, pos)
        End If
        Dim infoPath As String = ""
        If (flags And 2) <> 0 Then
            infoPath = ReadLinkInfo(b, pos)
            pos += BitConverter.ToInt32(b, pos)
        End If
        ' StringData: description, relative path, working dir, arguments, icon location.
        Dim strings(4) As String
        For i As Integer = 0 To 4
            strings(i) = ""
            If (flags And (4 << i)) <> 0 Then
                Dim count As Integer = BitConverter.ToUInt16(b, pos)
                If (flags And &H80) <> 0 Then
                    strings(i) = Encoding.Unicode.GetString(b, pos + 2, count * 2)
                    pos += 2 + count * 2
                Else
                    strings(i) = Encoding.Default.GetString(b, pos + 2, count)
                    pos += 2 + count
                End If
            End If
        Next
        Description = strings(0)
        If infoPath <> "" Then
            TargetPath = infoPath
        ElseIf idListPath <> "" Then
            TargetPath = idListPath
        ElseIf strings(1) <> "" Then
            TargetPath = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(Path.GetFullPath(FullName)), strings(1).Replace("\"c, Path.DirectorySeparatorChar)))
        End If
    End Sub

    ' LinkInfo: the volume's local base path and the common path suffix (Unicode ones when present),
    ' or a network share's name and the suffix.
    Private Shared Function ReadLinkInfo(ByVal b As Byte(), ByVal p As Integer) As String
        Dim headerSize As Integer = BitConverter.ToInt32(b, p + 4)
        Dim infoFlags As Integer = BitConverter.ToInt32(b, p + 8)
        Dim wide As Boolean = headerSize >= &H24
        Dim suffix As String = If(wide AndAlso BitConverter.ToInt32(b, p + 32) <> 0, CStrW(b, p + BitConverter.ToInt32(b, p + 32)), CStrA(b, p + BitConverter.ToInt32(b, p + 24)))
        If (infoFlags And 1) <> 0 Then
            Dim basePath As String = If(wide AndAlso BitConverter.ToInt32(b, p + 28) <> 0, CStrW(b, p + BitConverter.ToInt32(b, p + 28)), CStrA(b, p + BitConverter.ToInt32(b, p + 16)))
            Return basePath & suffix
        ElseIf (infoFlags And 2) <> 0 Then
            Dim net As Integer = p + BitConverter.ToInt32(b, p + 20)
            Dim share As String = CStrA(b, net + BitConverter.ToInt32(b, net + 8))
            Return If(suffix = "", share, share & "\" & suffix)
        End If
        Return ""
    End Function

    ' Item ID list: a drive item ("C:\") followed by file entry items, each named by the long name
    ' of its 0xBEEF0004 extension block, else by its short name.
    Private Shared Function ReadIdList(ByVal b As Byte(), ByVal p As Integer, ByVal ending As Integer) As String
        Dim result As String = ""
        Do While p + 2 < ending AndAlso BitConverter.ToUInt16(b, p) > 0
            Dim size As Integer = BitConverter.ToUInt16(b, p)
            Dim kind As Integer = b(p + 2) And &H70
            If kind = &H20 Then
                result = CStrA(b, p + 3)
            ElseIf kind = &H30 AndAlso result <> "" Then
                Dim name As String = CStrA(b, p + 14)
                Dim ext As Integer = BitConverter.ToUInt16(b, p + size - 2)
                If ext > 0 AndAlso ext + 8 < size AndAlso BitConverter.ToUInt32(b, p + ext + 4) = &HBEEF0004UI Then
                    Dim version As Integer = BitConverter.ToUInt16(b, p + ext + 2)
                    Dim offset As Integer = If(version >= 9, 46, If(version >= 8, 42, If(version >= 7, 38, 20)))
                    name = CStrW(b, p + ext + offset)
                End If
                result = If(result.EndsWith("\"), result, result & "\") & name
            End If
            p += size
        Loop
        Return result
    End Function

    Private Shared Function CStrA(ByVal b As Byte(), ByVal p As Integer) As String
        Dim e As Integer = Array.IndexOf(b, CByte(0), p)
        Return Encoding.Default.GetString(b, p, e - p)
    End Function

    Private Shared Function CStrW(ByVal b As Byte(), ByVal p As Integer) As String
        Dim e As Integer = p
        Do While b(e) <> 0 OrElse b(e + 1) <> 0
            e += 2
        Loop
        Return Encoding.Unicode.GetString(b, p, e - p)
    End Function

    Private Shared Function SubArray(ByVal b As Byte(), ByVal p As Integer, ByVal n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(b, p, r, 0, n)
        Return r
    End Function

    ' Header, LinkInfo (a fixed volume with the target as local base path, ANSI and Unicode) and
    ' the description as Unicode string data.
    Public Sub Save()
        Dim ansi As Byte() = Encoding.Default.GetBytes(TargetPath & vbNullChar)
        Dim wide As Byte() = Encoding.Unicode.GetBytes(TargetPath & vbNullChar)
        Dim volume As Byte() = {&H11, 0, 0, 0, 3, 0, 0, 0, 0, 0, 0, 0, &H10, 0, 0, 0, 0}
        Dim ms As New MemoryStream()
        Dim w As New BinaryWriter(ms)
        w.Write(&H4C)
        w.Write(LinkClsid.ToByteArray())
        w.Write(2 Or &H80 Or If(Description <> "", 4, 0))
        w.Write(If(Directory.Exists(TargetPath), &H10, &H20))
        w.Write(New Byte(31) {})
        w.Write(WindowStyle)
        w.Write(New Byte(11) {})
        Dim localBase As Integer = &H24 + volume.Length
        Dim suffix As Integer = localBase + ansi.Length
        w.Write(suffix + 1 + wide.Length + 2)
        w.Write(&H24)
        w.Write(1)
        w.Write(&H24)
        w.Write(localBase)
        w.Write(0)
        w.Write(suffix)
        w.Write(suffix + 1)
        w.Write(suffix + 1 + wide.Length)
        w.Write(volume)
        w.Write(ansi)
        w.Write(CByte(0))
        w.Write(wide)
        w.Write(CShort(0))
        If Description <> "" Then
            w.Write(CUShort(Description.Length))
            w.Write(Encoding.Unicode.GetBytes(Description))
        End If
        w.Write(0)
        File.WriteAllBytes(FullName, ms.ToArray())
    End Sub
End Class
