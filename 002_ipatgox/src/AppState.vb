''' <summary>
''' Holds the program-wide state that the other modules share: the race table filled by Race_Read,
''' the login and bet settings that IniRead loads and IniWrite saves, and flags such as RaceDateFlg,
''' which RaceFileGet sets and Race_Read checks before reading.
''' </summary>
Module AppState
    Public Structure RaceData  'レースデータ
        Public JoName As String
        Public RaceNo As String
        Public HassouTime As Date
        Public Tousu As Integer
        Public TotalHyousuA As Integer
        Public TotalHyousuB As Integer
        Public Jiku_No As Integer
        Public Jiku_Ninki As Integer
        Public Jiku_Kajo As Double
        Public uma() As HorseInfo
    End Structure

    Public Structure HorseInfo
        Public TanNinki As Integer
        Public ShareA As Double
        Public ShareB As Double
        Public Surcharge As Double
    End Structure

    ''' <summary>
    ''' The upper bound is 38, so there are 39 slots (0 to 38), and Race_Read stops filling at
    ''' Race.Length.
    ''' </summary>
    Public Race() As RaceData = New RaceData(38) {}
    ''' <summary>
    ''' Number of filled Race entries; only indices below it hold current data.
    ''' </summary>
    Public RaceCnt As Integer
    Public RaceZanCnt As Integer
    Public Second01SW As Boolean = False
    Public TodayDateText As String
    Public VoteNo As Integer

    Public Structure IpatLogin
        Public InetID As String
        Public UserNo As String
        Public PassNo As String
        Public ParsNo As String
    End Structure

    Public Structure UmacaLogin
        Public CardNo As String
        Public BirthDay As String
        Public PassNo As String
    End Structure
    Public Inet As IpatLogin
    Public Umaca As UmacaLogin
    '投票口座（IPATかLINX）
    Public Vote_Kouza As String
    Public Vote_Tansyo As String
    Public Vote_Fukusyo As String

    Public ProgramVersion As Single
    Public HappyoTime As String
    Public DispGendogaku As Boolean
    Public RaceDateFlg As Boolean

End Module
