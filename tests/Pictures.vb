Imports System.IO
Imports System.Drawing.Imaging

''' <summary>Picture files for the picture jobs, and the definition's picture folder pointed at them.</summary>
Public Module Pictures
    Public Function Folder() As String
        ' A new GUID per call gives every caller its own empty folder.
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "h5034mt-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strFolder)
        Return strFolder
    End Function

    Public Sub Make(ByVal strFile As String)
        ' The parent is created first, so names such as 100\CH1.bmp can be made in one call.
        Directory.CreateDirectory(Path.GetDirectoryName(strFile))
        Using bmp As New Bitmap(8, 8)
            ' Only names ending in lower-case .bmp are saved as BMP; every other name becomes a
            ' JPEG.
            bmp.Save(strFile, If(strFile.EndsWith(".bmp"), ImageFormat.Bmp, ImageFormat.Jpeg))
        End Using
    End Sub

    ''' <summary>Row 119 of the screen definition names the folder of the product pictures.</summary>
    Public Sub UseFolder(ByVal strFolder As String)
        Dim enc As Text.Encoding = Text.Encoding.GetEncoding("Shift_JIS")
        Dim strXml As String = File.ReadAllText(DefinitionFile, enc)
        ' Keeps the tag and its first 12 comma-ended fields, puts the folder in place of the 13th
        ' field, and writes the file back in Shift_JIS.
        File.WriteAllText(DefinitionFile, Text.RegularExpressions.Regex.Replace(strXml, "(<Xml画像>(?:[^,]*,){12})[^,]*", "${1}" & strFolder), enc)
    End Sub

    Public Sub Click(ByVal c As Control)
        ' WndProc is protected, so reflection hands a left-button down and then an up message
        ' straight to the control.
        Dim mth As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each intMsg As Integer In {&H201, &H202}
            mth.Invoke(c, New Object() {Message.Create(c.Handle, intMsg, New IntPtr(1), New IntPtr(&H50005))})
        Next
        Pump()
    End Sub
End Module
