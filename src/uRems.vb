''' <summary>
''' Holds one reminder's settings, loads them from a DataRow and writes them back through
''' ERMdata.PutSQL. OnTop and OndeskTop setters keep the two flags from both being true. Booleans
''' are stored as -1 for true and 0 for false: LoadRem tests each column against -1, and the private
''' ToSave properties turn the flags back into -1 or 0 for SaveAll. The rName and Sound getters
''' replace missing values with defaults, so saving writes those defaults.
''' </summary>
Public Class uRems
    Private _ondesktop As Boolean
    Private _intray As Boolean
    Private _rname As String
    Private _volgorde As Integer
    Private _ontop As Boolean
    Private _showend As Boolean
    Private _id As Integer
    Private _sound As String
    Private _enddate As Date
    Private _repeat As Integer
    Private _showme As Boolean
    Private _bcolor As Integer
    Private _showalways As Boolean
    Private _alarmison As Boolean

    Public Property Tag As Integer

    Public Property OndeskTop() As Boolean
        Get
            Return _ondesktop
        End Get
        Set(ByVal value As Boolean)
            _ondesktop = value
            ' Only a true value clears the other flag, so the two setters never call each other in
            ' a loop; setting OnTop = True and then OndeskTop = True leaves OnTop False.
            If value Then OnTop = False
        End Set
    End Property

    Private ReadOnly Property OnDeskTopToSave() As Integer
        Get
            ' Gives -1 or 0, the same encoding LoadRem tests for, so a value saved here reads back
            ' as the same flag.
            Return If(OndeskTop, -1, 0)
        End Get
    End Property


    Public Property InTray() As Boolean
        Get
            Return _intray
        End Get
        Set(ByVal value As Boolean)
            _intray = value
        End Set
    End Property

    Private ReadOnly Property InTrayToSave() As Integer
        Get
            Return If(InTray, -1, 0)
        End Get
    End Property

    Public Property rName() As String
        Get
            ' The fallback is written into the field, so SaveAll stores "Reminder" instead of an
            ' empty name.
            If String.IsNullOrEmpty(_rname) Then _rname = "Reminder"
            Return _rname
        End Get
        Set(ByVal value As String)
            _rname = value
        End Set
    End Property

    Public Property Volgorde() As Integer
        Get
            Return _volgorde
        End Get
        Set(ByVal value As Integer)
            _volgorde = value
        End Set
    End Property

    Public Property OnTop() As Boolean
        Get
            Return _ontop
        End Get
        Set(ByVal value As Boolean)
            _ontop = value
            ' Mirrors OndeskTop's setter, so at most one of the two flags is ever true.
            If value Then OndeskTop = False
        End Set
    End Property

    Private ReadOnly Property OnTopToSave() As Integer
        Get
            Return If(OnTop, -1, 0)
        End Get
    End Property

    Public Property ShowEnd() As Boolean
        Get
            Return _showend
        End Get
        Set(ByVal value As Boolean)
            _showend = value
        End Set
    End Property

    Private ReadOnly Property ShowDateToSave() As Integer
        Get
            Return If(ShowEnd, -1, 0)
        End Get
    End Property

    Public Property ID() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Public Property Sound() As String
        Get
            ' Any path with no existing file, including an unset one, is replaced by
            ' fBalk.DefaultSound() and kept in the field.
            If Not IO.File.Exists(_sound) Then _sound = fBalk.DefaultSound()
            Return _sound
        End Get
        Set(ByVal value As String)
            _sound = value
        End Set
    End Property

    Public Property EndDate() As Date
        Get
            Return _enddate
        End Get
        Set(ByVal value As Date)
            _enddate = value
        End Set
    End Property

    Public Property Repeat() As Integer
        Get
            Return _repeat
        End Get
        Set(ByVal value As Integer)
            _repeat = value
        End Set
    End Property

    Public Property ShowMe() As Boolean
        Get
            Return _showme
        End Get
        Set(ByVal value As Boolean)
            _showme = value
        End Set
    End Property

    Public Property BColor() As Integer
        Get
            Return _bcolor
        End Get
        Set(ByVal value As Integer)
            _bcolor = value
        End Set
    End Property

    Public Property ShowAlways() As Boolean
        Get
            Return _showalways
        End Get
        Set(ByVal value As Boolean)
            _showalways = value
        End Set
    End Property

    Public ReadOnly Property ShowAlwaysToSave() As Integer
        Get
            Return If(ShowAlways, -1, 0)
        End Get
    End Property

    Public Property AlarmIsOn() As Boolean
        Get
            Return _alarmison
        End Get
        Set(ByVal value As Boolean)
            _alarmison = value
        End Set
    End Property

    Sub LoadRem(ByVal dr As DataRow)
        'load data
        Try
            ' Runs before any column is read, so the alarm is off even if a later column read
            ' throws.
            AlarmIsOn = False
            ID = dr("id")
            ' Only -1 counts as true; any other stored number gives False.
            ShowEnd = (dr("showdate") = -1)
            rName = dr("name")
            ' A null date becomes midnight of an unset Date instead of failing the conversion.
            EndDate = If(IsDBNull(dr("remdate")), #12:00:00 AM#, dr("remdate"))
            Repeat = dr("rep")
            ShowAlways = (dr("showalways") = -1)
            Volgorde = dr("volgorde")
            OnTop = (dr("ontop") = -1)
            ' Runs after OnTop, so when both columns are -1 the desktop flag wins and OnTop ends
            ' False.
            OndeskTop = (dr("ondesktop") = -1)
            InTray = (dr("intray") = -1)
            ' A null sound column takes the default directly, because the Sound setter does no
            ' check of its own.
            If IsDBNull(dr("sound")) Then
                Sound = fBalk.DefaultSound()
            Else
                Sound = dr("sound")
            End If
        Catch
            ' ignored
        End Try
    End Sub

    Sub SaveAll()
        ' The order of these values has to match the parameter order that SaveRemFromList expects.
        ' Integers and the date are turned into strings when the array is built.
        Dim values() As String = {rName, InTrayToSave, Volgorde, OnTopToSave, OnDeskTopToSave, _
                                        EndDate, Sound, ShowDateToSave, Repeat, ShowAlwaysToSave, ID}
        ERMdata.PutSQL(ERMdata.SQL.SaveRemFromList, values)
    End Sub
End Class
