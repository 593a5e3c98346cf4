''' <summary>
''' Buffers characters and sends each completed line to a rich text box on its interface thread.
''' </summary>
Public Class RichTextBoxConsole
    Inherits IO.TextWriter

    Private ReadOnly _output As Control

    Private ReadOnly _stringBuilder As New Text.StringBuilder

    Public Sub New(ByVal output As RichTextBox)
        _output = output
    End Sub


    Public Overrides Sub Write(ByVal value As Char)
        _stringBuilder.Append(value)

        ' Only a line feed flushes; text without one stays buffered. The line is taken here, on
        ' the writing thread, so text written after it stays for the next line.
        If value = vbLf Then
            Dim line As String = _stringBuilder.ToString()
            _stringBuilder.Clear()
            _output.BeginInvoke(New Action(
                                Sub()
                                    Dim rtb = TryCast(_output, RichTextBox)
                                    If rtb Is Nothing Then

                                        Exit Sub
                                    End If

                                    rtb.AppendText(line)

                                    ' Moving the caret to the end keeps the newest line in view.
                                    rtb.Select(rtb.TextLength, 0)
                                    rtb.ScrollToCaret()
                                End Sub))
        End If
    End Sub


    Public Overrides Sub WriteLine(ByVal value As String)
        Write(value & System.Environment.NewLine)
    End Sub


    Public Overrides ReadOnly Property Encoding As Text.Encoding
        Get
            Return System.Text.Encoding.UTF8
        End Get
    End Property
End Class
