Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Implements openInfo and saveInfo by binary serialization of a whole SituationAndFilmInfo to and
''' from its own file.
''' </summary>
Public Class DiscControllerSer : Inherits DiscController


    Public Overrides Sub openInfo(ByVal fileName As String)

        ' If Deserialize throws, Finally closes the stream and the exception leaves before setInfo
        ' runs, so the manager keeps its previous info.
        Dim str As Stream = File.Open(fileName, FileMode.Open)
        Dim formatter As Object = New Runtime.Serialization.Formatters.Binary.BinaryFormatter()
        formatter.Binder = New SavedTypesBinder()

        Dim oSitInfo As SituationAndFilmInfo = Nothing
        Try
            oSitInfo = formatter.Deserialize(str)
            SituationsAndInfoManager.getInstance.setInfo(oSitInfo)
        Finally
            str.Close()
        End Try
        ' Sorting happens after the info is handed to the manager and before setPointer picks the
        ' situation that becomes current.
        oSitInfo.sort()
        'setup stuff
        Dim newSit As Situation = SituationsAndInfoManager.getInstance.getInfo().setPointer()


        SituationManager.getInstance.setSituation(newSit)

    End Sub

    Public Overrides Sub saveInfo()

        Dim myInfo As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo
        Dim str As Stream = File.Open(myInfo.getFileName, FileMode.Create)
        Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()

        formatter.Serialize(str, myInfo)
        str.Close()

        ' Same naming rule as deleteFiles; when no companion text file exists, it is copied from
        ' textFile with its last four characters replaced by "Q.txt", so "lang.txt" becomes
        ' "langQ.txt", and an existing one is kept.
        Dim f As String = myInfo.getFileName.Substring(0, myInfo.getFileName.Length - 3) & "txt"
       
        If Not File.Exists(f) Then
            File.Copy(GlobalData.textFile.Substring(0, GlobalData.textFile.Length - 4) & "Q.txt", f)
        End If

    End Sub

    ''' <summary>
    ''' Binds only the types a saved analysis holds: the program's own, ArrayList and Bitmap. Any
    ''' other type that a file names is refused, so opening a file cannot make the formatter
    ''' build it.
    ''' </summary>
    Private Class SavedTypesBinder : Inherits Runtime.Serialization.SerializationBinder
        ''' <summary>
        ''' assemblyName is ignored: the type is found by its full name only, and any refused name
        ''' is thrown inside a SerializationException, which propagates out of openInfo.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim t As Type = GetType(SituationAndFilmInfo).Assembly.GetType(typeName)
            If typeName = GetType(ArrayList).FullName Then t = GetType(ArrayList)
            If typeName = GetType(Bitmap).FullName Then t = GetType(Bitmap)
            If t Is Nothing Then
                Throw New Runtime.Serialization.SerializationException(typeName)
            End If
            Return t
        End Function
    End Class

End Class
