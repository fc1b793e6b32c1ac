Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Build.Framework
Imports Microsoft.Build.Utilities

''' <summary>
''' Turns the compiled page's markup file into its string resource: a Win32 .res that holds one resource of type
''' 0xEBB, name 101, language neutral. The file is a list of segments, each behind a marker line
''' "&lt;!--#segment OFFSET SIZE--&gt;", in offset order; a segment runs from the line after its marker to the line
''' break before the next marker. Each is ASCII and is padded with spaces at its last line break (at its end where it
''' has none) to exactly SIZE bytes, since the compiled page writes each one from its fixed offset.
''' </summary>
Public Class WriteStringResource
    Inherits Task

    <Required>
    Public Property Source As String

    <Required>
    Public Property Output As String

    Public Overrides Function Execute() As Boolean
        Dim parts() As String = Regex.Split(File.ReadAllText(Source).Replace(vbCrLf, vbLf), "\n?<!--#segment (\d+) (\d+)-->\n")
        Dim data As New StringBuilder()
        For i As Integer = 1 To parts.Length - 1 Step 3
            Dim offset As Integer = Integer.Parse(parts(i)), size As Integer = Integer.Parse(parts(i + 1))
            Dim text As String = parts(i + 2)
            If offset <> data.Length OrElse text.Length > size OrElse Regex.IsMatch(text, "[^\x00-\x7F]") Then
                Log.LogError("{0}: the segment at {1} must start at {2} and hold at most {3} ASCII characters; it holds {4}.",
                             Source, offset, data.Length, size, text.Length)
                Return False
            End If
            Dim padAt As Integer = text.LastIndexOf(vbLf)
            data.Append(text.Insert(If(padAt < 0, text.Length, padAt), New String(" "c, size - text.Length)))
        Next
        Using writer As New BinaryWriter(File.Create(Output))
            ' The empty entry that opens every .res file; then the resource's sizes, type, name, version and flags.
            For Each value As Integer In {0, 32, &HFFFF, &HFFFF, 0, 0, 0, 0, data.Length, 32, &HEBBFFFF, &H65FFFF, 0, &H30, 0, 0}
                writer.Write(value)
            Next
            writer.Write(Encoding.ASCII.GetBytes(data.ToString()))
            writer.Write(New Byte((4 - data.Length Mod 4) Mod 4 - 1) {})
        End Using
        Return True
    End Function
End Class
