Imports System.IO
Imports System.Reflection
Module MRScore
    ''' <summary>
    ''' Rebuilds lx from the Score file beside the executable, one item per line from the first
    ''' three pipe-separated fields. It returns False and leaves lx untouched when the file is
    ''' absent.
    ''' </summary>
    Public Function Get_Score(ByRef lx As ListView) As Boolean
        Dim ApPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Dim sFile As String = ApPath & "\Score"
        If File.Exists(sFile) = False Then
            Return False
        End If

        'read from file
        Dim sr As StreamReader = New StreamReader(sFile)
        Dim S1 As String
        Dim Xs() As String
        Dim LI As ListViewItem
        lx.Items.Clear()
        Do While sr.EndOfStream = False
            S1 = sr.ReadLine
            ' A line with fewer than two pipes makes the Xs(1) or Xs(2) access throw.
            Xs = S1.Split("|")
            LI = New ListViewItem(Xs(0))
            LI.SubItems.Add(Xs(1))
            LI.SubItems.Add(Xs(2))
            lx.Items.Add(LI)
        Loop
        sr.Close()
        Return True
    End Function

    ''' <summary>
    ''' Rewrites Score from lx in the same pipe format Get_Score reads, so each item needs at least
    ''' three subitems.
    ''' </summary>
    Public Sub Save_Score(ByRef lx As ListView)
        Dim ApPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Dim sFile As String = ApPath & "\Score"
        If File.Exists(sFile) = True Then
            File.Delete(sFile)
        End If
        'write in file
        Dim sw As StreamWriter = New StreamWriter(sFile)
        Dim I1 As Integer
        Dim S1 As String
        For I1 = 0 To lx.Items.Count - 1
            S1 = lx.Items(I1).SubItems(0).Text & "|" & lx.Items(I1).SubItems(1).Text & "|" & lx.Items(I1).SubItems(2).Text
            sw.WriteLine(S1)
        Next
        sw.Close()
    End Sub

    ''' <summary>
    ''' Seeds a default Score file only when none exists, and any error is ignored.
    ''' </summary>
    Public Sub Create_Score()
        Try
            Dim ApPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            Dim sFile As String = ApPath & "\Score"
            If File.Exists(sFile) = True Then
                Exit Sub
            End If

            'write in file
            Dim sw As StreamWriter = New StreamWriter(sFile)
            For I1 As Integer = 3 To 10
                ' Example: I1 = 3 writes "3x3|99999|" followed by today's short date, giving eight
                ' rows for sizes 3 through 10.
                sw.WriteLine(CStr(I1) & "x" & CStr(I1) & "|99999|" & DateTime.Today.ToShortDateString)
            Next
            sw.Close()
        Catch ex As Exception

        End Try
    End Sub
End Module
