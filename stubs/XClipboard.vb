' Stand-in for My.Computer.Clipboard under Mono, whose X11 clipboard carries text only: GetImage
' reads the X clipboard's image/png through xclip, SetText hands on to the real clipboard.
' Compiled into the program only when not building on Windows (see src/showdatany.vbproj).
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Clipboard As XClipboard
            Get
                Return New XClipboard
            End Get
        End Property
    End Class

    Friend Class XClipboard

        ''' <summary>
        ''' The clipboard's PNG image, or Nothing when it holds none. A program that holds text may
        ''' hand it out for any target, so the offered targets are looked at first.
        ''' </summary>
        Public Function GetImage() As Image
            Dim targets = Text.Encoding.UTF8.GetString(Xclip("TARGETS")).Split(ControlChars.Lf)
            If Not targets.Contains("image/png") Then Return Nothing
            Return Image.FromStream(New IO.MemoryStream(Xclip("image/png")))
        End Function

        Public Sub SetText(text As String)
            Global.System.Windows.Forms.Clipboard.SetText(text)
        End Sub

        ''' <summary>
        ''' The wait is bounded: when this program holds the clipboard, xclip asks it, and it can't
        ''' answer while it waits here.
        ''' </summary>
        Private Shared Function Xclip(target As String) As Byte()
            Dim info As New ProcessStartInfo("xclip", "-selection clipboard -o -t " & target) With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            Dim data As New IO.MemoryStream
            Using p = Process.Start(info)
                Dim copy = p.StandardOutput.BaseStream.CopyToAsync(data)
                If Not p.WaitForExit(2000) Then
                    p.Kill()
                    Return New Byte() {}
                End If
                copy.Wait()
            End Using
            Return data.ToArray()
        End Function
    End Class
End Namespace
