' Keeps calculator settings as loose text in settings.ini in the current directory and reads them
' back by searching for marker strings instead of parsing lines. Flags such as MinTray count as
' set when their text appears anywhere in the file. Colours, font and font style are cut out by
' index arithmetic relative to their markers. Only ContainsSetting creates the default file when
' it is missing, and WriteSettings replaces the whole file.
Option Explicit On

Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileSystem
Imports System.Drawing
Namespace Calculator
Public Class IniSettings
    ''' <summary>
    ''' Any substring match counts, so a term inside another entry also matches. When nothing
    ''' matches, no Return runs and the result is False.
    ''' </summary>
    Public Function ContainsSetting(ByVal searchterm As String) As Boolean
        Dim path As String = CurDir() + "\settings.ini"

        If My.Computer.FileSystem.FileExists(path) = False Then
            Call CreateDefaultFile(path)
        End If

        Dim main As String = My.Computer.FileSystem.ReadAllText(path)

        If main.IndexOf(searchterm) >= 0 Then
            Return True
        End If

    End Function

    Public Sub WriteSettings(ByVal TextToWrite As String)

        ' The whole file is replaced, so TextToWrite must hold every setting in the format the
        ' readers expect.
        My.Computer.FileSystem.WriteAllText((CurDir() + "\settings.ini"), TextToWrite, False)

    End Sub

    Public Function ReadColor(ByVal Term As String) As System.Drawing.Color
        Dim path As String = CurDir() + "\settings.ini"
        Dim main As String = ""
        Dim color As String = ""

        ' If the file is missing, no Return runs and the caller gets an empty Color.
        If My.Computer.FileSystem.FileExists(path) Then
            main = My.Computer.FileSystem.ReadAllText(path)
            ' With the default file and Term "Textcolor:", the rest starts " Color([WindowText])",
            ' so the first bracket pair after the term gives "WindowText".
            Dim startindex As Integer = main.IndexOf(Term) + Term.Length
            main = main.Substring(startindex, main.Length - startindex)
            Dim startindexcolor As Integer = main.IndexOf("[") + 1
            Dim endindexcolor As Integer = main.IndexOf("]")

            ' Colours are written either as a name such as "White", read with FromName, or as
            ' "A=255, R=0, G=128, B=255".
            color = main.Substring(startindexcolor, endindexcolor - startindexcolor)
            If color.IndexOf("=") >= 0 Then
                ' Each channel is the number after "=" in its comma-separated part, of any length.
                Dim channels As String() = color.Split(","c)
                Dim Alpha As Integer = CInt(channels(0).Split("="c)(1))
                Dim Red As Integer = CInt(channels(1).Split("="c)(1))
                Dim Green As Integer = CInt(channels(2).Split("="c)(1))
                Dim Blue As Integer = CInt(channels(3).Split("="c)(1))

                Return System.Drawing.Color.FromArgb(Alpha, Red, Green, Blue)
            End If

            Return System.Drawing.Color.FromName(color)

        End If

    End Function

    Public Sub ReadFont(ByRef FontName As String, ByRef FontSize As String)
        Dim path As String = CurDir() + "\settings.ini"
        Dim main As String

        If My.Computer.FileSystem.FileExists(path) Then
            main = My.Computer.FileSystem.ReadAllText(path)
            Dim startindex As Integer = main.IndexOf("Font:")
            Dim tempstring As String = main.Substring(startindex, main.Length - startindex)

            startindex = tempstring.IndexOf("=") + 1
            ' The name runs from the first "=" to the first comma, giving "Microsoft Sans Serif"
            ' for the default entry.
            FontName = tempstring.Substring(startindex, tempstring.IndexOf(",") - startindex)
            ' This skips ", Size=", which is seven characters, so for the default entry the size
            ' becomes the text up to the next comma, "8.25".
            startindex = tempstring.IndexOf(",") + 7

            FontSize = tempstring.Substring(startindex, tempstring.Length - startindex)
            startindex = FontSize.IndexOf(",")
            FontSize = FontSize.Substring(0, startindex)
        Else
            FontSize = "8.25"
            FontName = "Microsoft Sans Serif"

        End If

    End Sub

    Public Sub ReadFontStyle(ByRef Fontstyle As String)
        Dim path As String = CurDir() + "\settings.ini"
        Dim main As String
        If My.Computer.FileSystem.FileExists(path) Then
            main = My.Computer.FileSystem.ReadAllText(path)
            ' "Fontstyle:" is ten characters long, so only the one character after it is read.
            Dim startindex As Integer = main.IndexOf("Fontstyle:") + 10
            Fontstyle = main.Substring(startindex, 1)

            ' The character is compared with numbers by implicit conversion. Digits 0 to 3 are
            ' kept, and any other digit becomes 0.
            Select Case Fontstyle
                Case 0
                    Fontstyle = 0
                Case 1
                    Fontstyle = 1
                Case 2
                    Fontstyle = 2
                Case 3
                    Fontstyle = 3
                Case Else
                    Fontstyle = 0

            End Select
        Else
            Fontstyle = 0
        End If

    End Sub

    Public Sub CreateDefaultFile(ByVal path As String)
        Dim TextToWrite As String = "MinTray" + vbNewLine
        TextToWrite = TextToWrite + "TrayIcon" + vbNewLine
        TextToWrite = TextToWrite + "Textcolor: Color([WindowText])"
        ' These entries have no line breaks between them, but each reader finds its value by
        ' marker and brackets.
        TextToWrite = TextToWrite + "Backgroundcolor: Color([White])"
        TextToWrite = TextToWrite + "Font:[Font: Name=Microsoft Sans Serif, Size=8.25, Units=3, GdiCharSet=0, GdiVerticalFont=False]"
        TextToWrite = TextToWrite + "Fontstyle:0"
        ' This call appends rather than overwrites.
        My.Computer.FileSystem.WriteAllText(path, TextToWrite, True)

    End Sub
End Class
End Namespace
