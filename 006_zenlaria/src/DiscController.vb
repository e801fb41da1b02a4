Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary


''' <summary>
''' Base class for file access: openInfo and saveInfo are empty overridables for subclasses to fill
''' in, while the other members read and write small settings and list files whose paths come from
''' GlobalData.
''' </summary>
Public MustInherit Class DiscController

    
    Public Sub New()
        
    End Sub

    Public Sub deleteFiles(ByVal fileName As String)
        ' The last three characters are cut off and "txt" is appended, so for "plan.abc" this
        ' gives "plan." and then "plan.txt": the companion text file is deleted, not the named
        ' file itself.
        fileName = fileName.Substring(0, fileName.Length - 3)

        If File.Exists(fileName & "txt") Then
            File.Delete(fileName & "txt")
        End If

    End Sub

    Public Function fileExists(ByVal fileName As String) As Boolean

        If System.IO.File.Exists(fileName) Then
            Return True
        Else
            Return False
        End If
    End Function


    Public Overridable Sub openInfo(ByVal fileName As String)


    End Sub

    Public Overridable Sub saveInfo()



    End Sub


    ''' <summary>
    ''' Keeps a most-recent-first list: the new situation goes in front of the lines already stored,
    ''' and the file is rewritten only when the situation was not among them.
    ''' </summary>
    Public Sub updateSituationFile(ByVal situation As String)

        Dim sitList As New ArrayList()
      
        sitList.Add(situation)

        Dim found As Boolean

        Const maxNumberOfSituations As Integer = 25

        Dim str As Stream = File.OpenRead(GlobalData.latestSituations)
        Dim sr As New StreamReader(str, System.Text.Encoding.Unicode)

        ' The first line is read before the Peek loop, and the loop reads every remaining line, so
        ' each stored line is both compared with the new situation and kept in sitList behind it.
        Dim s As String = sr.ReadLine
        If s = situation Then
            found = True
        End If

        sitList.Add(s)
       
        While sr.Peek <> -1

            s = sr.ReadLine
            If s = situation Then
                found = True
            End If

            sitList.Add(s)

        End While

        ' Only one entry is dropped, namely the oldest at the end: a file of 25 lines plus a new
        ' situation makes 26 entries, and 25 are written back.
        If sitList.Count > maxNumberOfSituations Then
            sitList.RemoveAt(sitList.Count - 1)
        End If


        sr.Close()
        str.Close()



        ' When the situation is already listed, the file is left unchanged, so a repeated
        ' situation does not move to the front.
        If found = False Then

            ' The list is written to a temporary file first, and only then is the real list
            ' deleted and replaced by a copy of it; the temporary file stays on disk until the
            ' next rewrite deletes it here.
            If File.Exists(GlobalData.latestSituationsTemp) Then
                File.Delete(GlobalData.latestSituationsTemp)
            End If


            Dim f As New FileStream(GlobalData.latestSituationsTemp, FileMode.Create, FileAccess.Write, FileShare.None)
            Dim sr1 As New StreamWriter(f, System.Text.Encoding.Unicode)

            Dim i As Integer
            For i = 0 To sitList.Count - 1
                sr1.WriteLine(sitList(i))

            Next


            sr1.Flush()
            sr1.Close()
            f.Close()

            File.Delete(GlobalData.latestSituations)
            File.Copy(GlobalData.latestSituationsTemp, GlobalData.latestSituations)


        End If

    End Sub

    ''' <summary>
    ''' Stores the flag as Boolean.ToString, which is "True" or "False", on a single UTF-16 line;
    ''' getcommHeadersFile reads it back by exact comparison with "True".
    ''' </summary>
    Public Sub updatecommHeadersFile(ByVal b As Boolean)

        If File.Exists(GlobalData.commHeadersFile) Then
            File.Delete(GlobalData.commHeadersFile)
        End If

        Dim f As New FileStream(GlobalData.commHeadersFile, FileMode.Create, FileAccess.Write, FileShare.None)
        Dim sr As New StreamWriter(f, System.Text.Encoding.Unicode)

        sr.WriteLine(b.ToString)

        sr.Flush()
        sr.Close()
        f.Close()

    End Sub

    ''' <summary>
    ''' Returns False when the file is missing or its first line is anything other than "True".
    ''' </summary>
    Public Function getcommHeadersFile() As Boolean


        If File.Exists(GlobalData.commHeadersFile) Then

            Dim str As Stream = File.OpenRead(GlobalData.commHeadersFile)
            Dim sr As New StreamReader(str, System.Text.Encoding.Unicode)

            Dim b As String = sr.ReadLine
            If b = "True" Then
                getcommHeadersFile = True
            Else
                getcommHeadersFile = False
            End If

            sr.Close()
            str.Close()
        Else
            getcommHeadersFile = False
        End If
    End Function

    ''' <summary>
    ''' FileMode.Create truncates any earlier file, so only the MovieInfo of the info currently held
    ''' by SituationsAndInfoManager is kept.
    ''' </summary>
    Public Sub saveMovieInfo()

      
        Dim myMovieInfo As MovieInfo = SituationsAndInfoManager.getInstance.getInfo().getMovieInfo()

        Dim str As Stream = File.Open(GlobalData.movieInfoFile, FileMode.Create)
        Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()


        formatter.Serialize(str, myMovieInfo)

        str.Close()

    End Sub

    ''' <summary>
    ''' Any exception while opening or deserializing, including a missing file, is caught and yields
    ''' Nothing, so callers must test for Nothing.
    ''' </summary>
    Public Function openMovieInfo() As MovieInfo

        Try
            Using str As Stream = File.Open(GlobalData.movieInfoFile, FileMode.Open)
                Dim formatter As Object = New Runtime.Serialization.Formatters.Binary.BinaryFormatter()

                Dim oMovieInfo As MovieInfo = formatter.Deserialize(str)

                str.Close()

                Return oMovieInfo
            End Using

        Catch ex As Exception
            Return Nothing
        End Try

    End Function


    Public Function getFilmSeq() As String
        ' The relative name is resolved against the process's current directory, and the whole
        ' file is returned as one string decoded with code page 1252.
        Dim str As Stream = File.OpenRead("seq.avi")
        Dim sr As New StreamReader(str, System.Text.Encoding.GetEncoding(1252))

        Dim s As String = sr.ReadToEnd
        str.Close()
        sr.Close()

        Return s

    End Function

    ''' <summary>
    ''' Sets GlobalData.textFile from the first line of the stored path file, and falls back to
    ''' defaultLanguageFile when that file is missing or reading it throws.
    ''' </summary>
    Public Sub setLatestTextFilePath()

        Try

            If File.Exists(GlobalData.latestTextfilePath) Then

                Dim str As Stream = File.OpenRead(GlobalData.latestTextfilePath)
                Dim sr As New StreamReader(str, System.Text.Encoding.Unicode)

                Dim s As String = sr.ReadLine
                sr.Close()
                str.Close()
                GlobalData.textFile = s


            Else
                GlobalData.textFile = GlobalData.defaultLanguageFile
            End If

        Catch ex As Exception
            GlobalData.textFile = GlobalData.defaultLanguageFile
        End Try
       

    End Sub

    Public Sub getExpertMode()

        Try
            If File.Exists(GlobalData.expertmodeFile) Then

                Dim str As Stream = File.OpenRead(GlobalData.expertmodeFile)
                Dim sr As New StreamReader(str, System.Text.Encoding.Unicode)

                Dim s As String = sr.ReadLine
                sr.Close()
                str.Close()

                ' In the "afs" and "qec" branches only the matching flag is set, and the other
                ' flag keeps whatever value it already had; any other line, a missing file or an
                ' error clears both flags.
                If s = "afs" Then
                    GlobalData.afs = True
                ElseIf s = "qec" Then
                    GlobalData.qec = True
                Else
                    GlobalData.qec = False
                    GlobalData.afs = False
                End If

            Else
                GlobalData.qec = False
                GlobalData.afs = False
            End If

        Catch ex As Exception
            GlobalData.qec = False
            GlobalData.afs = False
        End Try

    End Sub

    ''' <summary>
    ''' Writes the counterpart of getExpertMode: "afs" takes priority if both flags are set, and
    ''' "no" is read back as both flags cleared.
    ''' </summary>
    Public Sub setExpertMode()


        If File.Exists(GlobalData.expertmodeFile) Then
            File.Delete(GlobalData.expertmodeFile)
        End If


        Dim f As New FileStream(GlobalData.expertmodeFile, FileMode.Create, FileAccess.Write, FileShare.None)
        Dim sr As New StreamWriter(f, System.Text.Encoding.Unicode)


        If GlobalData.afs Then
            sr.WriteLine("afs")
        ElseIf GlobalData.qec Then
            sr.WriteLine("qec")
        Else
            sr.WriteLine("no")
        End If

        sr.Flush()
        sr.Close()
        f.Close()

    End Sub

    Public Sub saveCurrentImage(ByVal path As String)

        Dim img As System.Drawing.Image = SituationManager.getInstance.getSituation.getImage
        img.Save(path)

    End Sub

End Class
