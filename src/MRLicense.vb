Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32

Module MRLicense

    ''' <summary>
    ''' Returns -1 when a valid license file is present. Otherwise it returns the trial days left,
    ''' counted from a first-run date kept in the registry value MRCPx and never below 0, so 0 means
    ''' expired.
    ''' </summary>
    Public Function Check_shareware() As Integer
        If Check_license() = True Then
            Return -1
        End If
        Dim D1 As Date, D2 As Date
        Dim D3 As Integer
        Dim myRegistryKey As RegistryKey = Nothing
        Dim v_reg As String = "Software\\Microsoft"
        myRegistryKey = Registry.LocalMachine.OpenSubKey(v_reg, True)
        ' The first call that finds no stored date records today, so the three-day count starts
        ' from that run.
        If myRegistryKey.GetValue("MRCPx") Is Nothing Then
            Dim ddt As Date = Date.Today
            myRegistryKey.SetValue("MRCPx", Date.Today)
        End If
        D1 = CDate(myRegistryKey.GetValue("MRCPx"))
        D2 = Today()
        D3 = DateDiff(DateInterval.Day, D1, D2)
        ' Example: a date stored two days ago gives 3 - 2 = 1 day left, while one stored five days
        ' ago gives -2, which is raised to 0 below.
        D3 = 3 - D3
        If D3 < 0 Then
            D3 = 0
        End If
        Return D3

    End Function

    ''' <summary>
    ''' True only when some line of the License file beside the executable equals the string from
    ''' XOXOXO exactly, and a missing file gives False.
    ''' </summary>
    Public Function Check_license() As Boolean
        Dim sFile As String
        Dim ApPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        sFile = ApPath & "\License"
        If File.Exists(sFile) = False Then
            Return False
        End If

        'read from file
        Dim sr As StreamReader = New StreamReader(sFile)
        Dim S1 As String
        Do While sr.EndOfStream = False
            S1 = sr.ReadLine
            If S1 = XOXOXO() Then
                sr.Close()
                Return True
            End If
        Loop
        sr.Close()
        Return False

    End Function

    Public Function XOXOXO() As String
        Dim X1 As String = ""
        X1 = "MRCPui" & "#4k2&5" & "%ad"
        Return X1
    End Function

    Public Function Lic_Check(ByVal b1 As Boolean, ByVal prog_name As String) As Boolean
        ' Check_shareware is called again after each step because the dialog may have written a
        ' new code. False, after asking the application to exit, comes only when the trial is over
        ' and the saved code does not match.
        If Check_shareware() = 0 Then
            MsgBox("Shareware period expired!!!!", MsgBoxStyle.Critical, prog_name)
            Dim xFrm As New MRLicense_Frm
            xFrm.ShowDialog()
            If Check_shareware() <> -1 Then
                Application.Exit()
                Return False
            End If

        Else
            If Check_shareware() <> -1 Then
                ' b1 only controls whether the days-left message is shown.
                If b1 = True Then
                    MsgBox("Shareware version, you have " & CStr(Check_shareware) & " days left!!!!", MsgBoxStyle.Information, prog_name)
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Replaces the License file with the single given line. Any error is swallowed, so a failed
    ''' write simply leaves Check_license returning False.
    ''' </summary>
    Public Sub Save_Code(ByVal Code1 As String)
        Try
            Dim sFile As String
            Dim ApPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            sFile = ApPath & "\License"
            If File.Exists(sFile) = True Then
                File.Delete(sFile)
            End If
            'write in file
            Dim sw As StreamWriter = New StreamWriter(sFile)
            sw.WriteLine(Code1)
            sw.Close()
        Catch ex As Exception
        End Try
    End Sub

End Module
