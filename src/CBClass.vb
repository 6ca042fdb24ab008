' Shared helpers with no instance state. They cover a single-instance check by process name,
' conversion of RGB bytes to a #RRGGBB string with a matching validator, and placing a form from
' the StartPosition setting. The clipboard read, write and clear helpers report problems in
' message boxes instead of throwing.
Imports System.Text.RegularExpressions

Public Class CBClass

    ''' <summary>
    ''' Returns True only when another process with the same name started earlier than this one, so
    ''' the first instance launched sees False and later ones see True. The current process is in
    ''' the list, but it is never older than itself.
    ''' </summary>
    Public Shared Function AlreadyRunning() As Boolean
        Dim current As Process = Process.GetCurrentProcess
        Dim sCurrProcessName As String
        sCurrProcessName = current.ProcessName
        Dim processes() As Process = Process.GetProcessesByName(sCurrProcessName)
        If processes.Length = 1 Then
            Return False
        Else
            Dim i As Integer
            For i = 0 To processes.Length - 1
                If processes(i).StartTime < current.StartTime Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Hex gives one or two upper-case digits per byte, so single digits get a leading zero. For
    ''' example (10, 255, 0) becomes #0AFF00, which vldRegex accepts.
    ''' </summary>
    Public Shared Function RGB2HTMLColor(ByVal R As Byte, ByVal G As Byte, ByVal B As Byte) As String
        On Error GoTo ErrorHandler
        Dim sR As String
        Dim sG As String
        Dim sB As String

        sR = Hex(R)
        If Len(sR) < 2 Then
            sR = "0" & sR
        End If

        sG = Hex(G)
        If Len(sG) < 2 Then
            sG = "0" & sG
        End If

        sB = Hex(B)
        If Len(sB) < 2 Then
            sB = "0" & sB
        End If

        Return "#" & sR & sG & sB

ErrorHandler:
    End Function


    Public Shared Function vldRegex(ByVal strInput As String) As Boolean
        Dim valReg2 As New Regex("^\#([a-fA-F0-9]{6}|[a-fA-F0-9]{3})$")
        vldRegex = False
        ' An empty or Nothing input returns False, because Nothing equals "" in a VB string
        ' comparison. Otherwise the input must be "#" followed by exactly 6 or 3 hex digits of
        ' either case, such as #1a2B3c or #abc.
        If strInput = "" Then
            vldRegex = False
        Else
            vldRegex = valReg2.IsMatch(strInput)
        End If
    End Function

    ''' <summary>
    ''' Keywords are matched as substrings of the lower-cased setting. Horizontal keywords (left,
    ''' center, right) and vertical ones (top, middle, bottom) are checked independently, and an
    ''' axis with no keyword stays at 0.
    ''' </summary>
    Public Shared Sub setup_look_n_feel(ByVal inme As Form)
        Dim oPoint As New Point()
        Dim sStartPos As String = My.Settings.StartPosition.ToString
        If InStr(sStartPos.ToLower, "left") Then
            oPoint.X = 0
        ElseIf InStr(sStartPos.ToLower, "center") Then
            ' The Double result of / is rounded when stored in the Integer field. A 1920-wide
            ' working area and a 501-wide form give 709.5, which is stored as 710.
            oPoint.X = (System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - inme.Width) / 2
        ElseIf InStr(sStartPos.ToLower, "right") Then
            oPoint.X = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - (inme.Width)
        End If

        If InStr(sStartPos.ToLower, "top") Then
            oPoint.Y = 0
        ElseIf InStr(sStartPos.ToLower, "middle") Then
            oPoint.Y = (System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - inme.Height) / 2
        ElseIf InStr(sStartPos.ToLower, "bottom") Then
            oPoint.Y = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - (inme.Height)
        End If

        ' A "screen" keyword overrides both axes, centering the form whatever other keywords are
        ' present.
        If InStr(sStartPos.ToLower, "screen") Then
            oPoint.Y = (System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - inme.Height) / 2
            oPoint.X = (System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - inme.Width) / 2
        End If

        inme.Location = oPoint
    End Sub

    ''' <summary>
    ''' Shows the clipboard text in a message box, and any exception is shown as its message instead
    ''' of being propagated.
    ''' </summary>
    Public Shared Sub Get_Text_From_ClipBoard()
        Try
            If My.Computer.Clipboard.ContainsText = True Then
                Dim myStr As String
                myStr = My.Computer.Clipboard.GetText()
                MsgBox(myStr)
            Else
                MsgBox("No Text in ClipBoard")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Shared Sub Set_Text_To_ClipBoard(ByVal texttoset As String)
        Try
            ' A Nothing argument also compares equal to "" here, so it gets the message instead of
            ' reaching SetText.
            If Not texttoset = "" And Not texttoset Is Nothing Then
                My.Computer.Clipboard.SetText(texttoset)
            Else
                MsgBox("No Text set to ClipBoard")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Shared Sub Delete_ClipBoard_Content()
        Try
            My.Computer.Clipboard.Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


End Class
