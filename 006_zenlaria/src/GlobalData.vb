''' <summary>
''' Holds the program's build flags, language and resource file names, temporary and state file
''' names, window position and session flags, plus one string helper. Every member is Shared, so all
''' forms read and write the same values without creating an instance, and a change to a flag such
''' as isSaved or qec is seen everywhere at once.
''' </summary>
Public Class GlobalData

    Public Const isQecVersion As Boolean = True
    Public Const isAfsVersion As Boolean = True
    Public Const isDemoVersion As Boolean = True
    ''' <summary>
    ''' Names the same file as swedishFile below.
    ''' </summary>
    Public Const defaultLanguageFile As String = "gartedorInSwe.txt"
    Public Const nameOfProgram As String = "GARTEDOR 4.1"

    ''' <summary>
    ''' Full path, unlike the other file names here, which are bare names.
    ''' </summary>
    public shared tempGartedorFile As String = "c:\temp\temp.vid"

    Public Shared tempQFile As String = "temp.txt"
    Public Shared isSaved As Boolean = True

    ''' <summary>
    ''' Declared without As, so its type is Object.
    ''' </summary>
    Public Shared aliWeb = "http://www.vendor.example"
    Public Shared swedishManual As String = "vidarmanual.pdf"
    Public Shared englishManual As String = "vidarmanual.pdf"
    Public Shared danishManual As String = "vidarmanual.pdf"

    Public Shared allowFollowing As Boolean = True
    Public Shared qec As Boolean = False
    Public Shared afs As Boolean = False

    Public Shared textFile As String
    Public Shared afsIcon As String = "expert.ico"
    Public Shared demoFilm As String = "demofilm.wmv"
    Public Shared demovidarfile As String = "demo.vid"


    Public Shared gartedorFormX As Integer
    Public Shared gartedorFormY As Integer
    Public Shared isFilmInitiated As Boolean

    Public Shared videoWindowName As String = "gartedor image"

#Region "constant strings"
    Public Shared danish As String = "danish"
    Public Shared swedish As String = "swedish"
    Public Shared english As String = "english"
    Public Shared french As String = "french"

#End Region

#Region "the textfiles"
    Public Shared swedishFile As String = "gartedorInSwe.txt"
    Public Shared danishFile As String = "gartedorInDen.txt"
    Public Shared englishFile As String = "gartedorInEng.txt"
    Public Shared dutchFile As String = "gartedorInDut.txt"
    Public Shared koreanFile As String = "gartedorInKor.txt"
    Public Shared finnishFile As String = "gartedorInFin.txt"
    Public Shared frenchFile As String = "gartedorInFre.txt"
#End Region

    Public Shared alilogo As String = "alilogo_130.bmp"
    Public Shared speclogo As String = "newlogo.jpg"
    Public Shared vidarlogo As String = "digvidarlogo.wmf"
    Public Shared vidarlogo2 As String = "logoVit.wmf"

    Public Shared latestSituations As String = "situations.txt"
    Public Shared latestSituationsTemp As String = "situationsTemp.txt"
    Public Shared tempImage As String = "image.bmp"
    Public Shared latestTextfilePath As String = "latestTextfilePath.txt"
    Public Shared latestTextfilePathTemp As String = "latestTextfilePathTemp.txt"
    Public Shared commHeadersFile As String = "commHeaders.txt"
    Public Shared expertmodeFile As String = "expertMode.txt"


    'not to be saved!
    Public Shared movieInfoFile As String = "latestMovieInfo.mi"


    ''' <summary>
    ''' Starts False, as a Boolean does until it is assigned.
    ''' </summary>
    Public Shared MISaved As Boolean
    Public Shared manual As String


#Region "help functions"
    ''' <summary>
    ''' Counts leading spaces: i starts at 0 and moves forward while the character at i is a space,
    ''' then i is returned. For example, "  ab" returns 2 and "ab" returns 0.
    ''' </summary>
    Public Shared Function getNumberOf_(ByVal x As String) As Integer
        Dim i As Integer
        ' An empty or all-space string makes Substring throw ArgumentOutOfRangeException, because
        ' i reaches the string's length before a non-space is found.
        While (x.Substring(i, 1) = " ")
            i += 1
        End While
        Return i
    End Function

#End Region

End Class
