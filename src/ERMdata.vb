Imports System.Data.OleDb

''' <summary>
''' Shared data-access helper for a Jet database file, plus nested classes holding the SQL
''' templates, the activation and trial values kept in the parm table, and a character-substitution
''' scheme used on the stored first-use date.
''' </summary>
Public Class ERMdata

    ''' <summary>
    ''' The |DataDirectory| placeholder is replaced with the application's startup folder by
    ''' GetConnectionString, so the RememberAll.dat file has to sit next to the executable.
    ''' </summary>
    Private Const ConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\RememberAll.dat;Persist Security Info=True"

#Region "basic functions"

    ''' <summary>
    ''' Each arg is escaped by FormatInput and then dropped into the {n} holes of the template, a
    ''' new connection is opened for the one query, and the first column of the first row comes
    ''' back. A DBNull result becomes -1, so for example NewClockId on an empty clocks table gives
    ''' -1.
    ''' </summary>
    Public Shared Function GetNum(ByVal sql As String, ByVal ParamArray arg() As String) As Integer
        Dim i As Integer
        Dim db As OleDbConnection = Nothing
        Try
            'Format the sql string
            If arg.Length <> 0 Then
                ' Escaping writes back into the arg array itself, before String.Format reads it.
                For i = 0 To arg.Length - 1
                    arg(i) = FormatInput(arg(i))
                Next
                ' Formatting runs only when args were given, so a template passed alone, such as
                ' GetClocks, is sent exactly as written.
                sql = String.Format(sql, arg)
            End If

            db = GetDB()
            Dim cmd As New OleDbCommand(sql, db)
            Dim o As Object = cmd.ExecuteScalar
            ' ExecuteScalar gives DBNull for a null value but Nothing when no row comes back at
            ' all, and Nothing converts to 0 on return rather than -1.
            If IsDBNull(o) Then
                o = -1
            End If
            ' Setting db to Nothing after closing keeps the Finally block from closing it a second
            ' time.
            db.Close()
            db = Nothing
            Return o
        Catch ex As Exception
            ' A failed read gives -1, as an empty one does.
            Return -1
        Finally
            ' When GetDB returned Nothing, the command fails on execute and the Catch returns -1.
            ' This block then only closes a connection left open by an exception.
            If db IsNot Nothing Then db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same flow as GetNum, but a DBNull value becomes "" and any exception returns the literal
    ''' text "ERROR". GetUse and GetDaysLeft read their parm values through here.
    ''' </summary>
    Public Shared Function GetText(ByVal sql As String, ByVal ParamArray arg() As String) As String
        Dim i As Integer
        Try

            'Format the sql string
            If arg.Length <> 0 Then
                For i = 0 To arg.Length - 1
                    arg(i) = FormatInput(arg(i))
                Next
                sql = String.Format(sql, arg)
            End If

            Dim db As OleDbConnection = GetDB()
            Dim cmd As New OleDbCommand(sql, db)
            Dim o As Object = cmd.ExecuteScalar
            If IsDBNull(o) Then
                o = ""
            End If
            db.Close()
            db = Nothing
            Return o
        Catch ex As Exception
            Return "ERROR"
        End Try
    End Function

    ''' <summary>
    ''' Fills a new DataSet with every row the query returns, in a single default table, so callers
    ''' read Tables(0). It returns Nothing when anything fails, so callers have to test for Nothing
    ''' before using the result.
    ''' </summary>
    Public Shared Function GetDs(ByVal sql As String, ByVal ParamArray arg() As String) As DataSet
        Dim i As Integer
        Dim db As OleDbConnection = Nothing
        Try

            If arg.Length <> 0 Then
                For i = 0 To arg.Length - 1
                    arg(i) = FormatInput(arg(i))
                Next
                sql = String.Format(sql, arg)
            End If

            db = GetDB()
            Dim da As New OleDbDataAdapter(sql, db)
            Dim ds As New DataSet
            ' The adapter leaves an already opened connection open, which is why it is closed
            ' explicitly right after.
            da.Fill(ds)
            da = Nothing
            db.Close()
            db = Nothing
            Return ds

        Catch ex As Exception
            Return Nothing
        Finally
            If db IsNot Nothing Then db.Close()
        End Try
    End Function

    ''' <summary>
    ''' ExecuteNonQuery returns the number of rows affected. An update whose where clause matches
    ''' nothing therefore returns 0, not -1.
    ''' </summary>
    Public Shared Function PutSQL(ByVal sql As String, ByVal ParamArray arg() As String) As Integer
        Dim i As Integer
        Dim db As OleDbConnection = Nothing
        Try

            If arg.Length <> 0 Then
                For i = 0 To arg.Length - 1
                    arg(i) = FormatInput(arg(i))
                Next
                sql = String.Format(sql, arg)
            End If

            db = GetDB()
            Dim cmd As New OleDbCommand(sql, db)
            Dim res As Integer = cmd.ExecuteNonQuery
            db.Close()
            db = Nothing
            Return res
        Catch ex As Exception
            ' The rows changed on success, -1 when the write failed.
            Return -1
        Finally
            If db IsNot Nothing Then db.Close()
        End Try
    End Function

#End Region


#Region "support functions"

    ''' <summary>
    ''' The placeholder text has to match the one in ConnectionString exactly, or the path is left
    ''' unresolved.
    ''' </summary>
    Private Shared Function GetConnectionString() As String
        Return ConnectionString.Replace("|DataDirectory|", Application.StartupPath)
    End Function

    ''' <summary>
    ''' Every query gets its own freshly opened connection. A failure to open returns Nothing
    ''' instead of throwing, and the caller's own Catch then handles the failed command.
    ''' </summary>
    Private Shared Function GetDB() As OleDbConnection
        Try
            Dim db As New OleDbConnection(GetConnectionString)
            db.Open()
            Return db
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Doubling single quotes lets a value like O'Neil sit inside a quoted '{0}' literal as
    ''' O''Neil. Nothing becomes "", and no other characters are changed, so values for unquoted
    ''' holes go in as given.
    ''' </summary>
    Private Shared Function FormatInput(ByVal input As String) As String
        If input Is Nothing Then Return ""
        Return input.Replace("'", "''")
    End Function

#End Region

    ''' <summary>
    ''' Query templates for the basic functions. Holes wrapped in quotes take text, and unquoted
    ''' holes take numbers or flags, where -1 is the Jet true value that filters such as active = -1
    ''' test for.
    ''' </summary>
    Public Class SQL

        'clocks
        Public Const GetClocks As String = "select * from clocks where active = -1 order by volgorde"
        ''' <summary>
        ''' Takes thirteen values in this exact order, with the row id last at {12}.
        ''' </summary>
        Public Const SaveClock As String = "update clocks set name = '{0}',timezone ='{1}',active={2},intray={3},volgorde={4},ontop={5},bcolor={6},fcolor={7},showdate={8},px={9},py={10},ondesktop={11} where id = {12}"
        ''' <summary>
        ''' Only name is set on insert, so every other column starts at its database default until a
        ''' Save template fills it.
        ''' </summary>
        Public Const AddClock As String = "insert into clocks (name) values('{0}')"
        Public Const DelClock As String = "delete from clocks where id = {0}"
        ''' <summary>
        ''' Gives the highest id in the table, or -1 through GetNum when the table is empty.
        ''' </summary>
        Public Const NewClockId As String = "select max(id) from clocks"

        'reminders
        Public Const GetRems As String = "select * from reminders order by volgorde"
        ''' <summary>
        ''' Fifteen values. remdate and sound are quoted text, and the id comes last at {14}.
        ''' </summary>
        Public Const SaveRem As String = "update reminders set name = '{0}',intray ={1},volgorde={2},ontop={3},bcolor={4},fcolor={5},pl={6},pt={7},ondesktop={8},remdate='{9}',sound='{10}',showdate ={11}, rep={12},showalways={13} where id = {14}"
        Public Const AddRem As String = "insert into reminders (name) values('{0}')"
        Public Const DelRem As String = "delete from reminders where id = {0}"
        Public Const NewRemId As String = "select max(id) from reminders"
        ''' <summary>
        ''' Changes only remdate and leaves every other column of the reminder as it is.
        ''' </summary>
        Public Const RepeatRem As String = "update reminders set remdate = '{0}' where id = {1}"
        ''' <summary>
        ''' Like SaveRem but without bcolor, fcolor, pl and pt, so the holes shift: eleven values,
        ''' with the id at {10}.
        ''' </summary>
        Public Const SaveRemFromList As String = "update reminders set name = '{0}',intray ={1},volgorde={2},ontop={3},ondesktop={4},remdate='{5}',sound='{6}',showdate ={7}, rep={8},showalways={9} where id = {10}"

        'countdown
        Public Const GetTims As String = "select * from countdown where showme = -1"
        ''' <summary>
        ''' Unlike GetTims, this returns every countdown row, including those where showme is not
        ''' -1.
        ''' </summary>
        Public Const GetTimsForList As String = "select * from countdown"
        Public Const SaveTim As String = "update countdown set name = '{0}',intray ={1},ontop={2},bcolor={3},fcolor={4},pl={5},pt={6},ondesktop={7},starttime='{8}',showme ={9} where id = {10}"
        ''' <summary>
        ''' Saves just name, ontop and showme, with the id at {3}.
        ''' </summary>
        Public Const SaveTimFromList As String = "update countdown set name = '{0}',ontop={1},showme ={2} where id = {3}"
        Public Const AddTim As String = "insert into countdown (name) values('{0}')"
        Public Const DelTim As String = "delete from countdown where id = {0}"
        Public Const NewTimId As String = "select max(id) from countdown"

        'post its
        Public Const GetPosts As String = "select * from posts order by volgorde"
        ''' <summary>
        ''' Fourteen values. remdate, sound and mem are quoted text, and the id comes last at {13}.
        ''' </summary>
        Public Const SavePost As String = "update posts set name = '{0}',intray ={1},volgorde={2},ontop={3},bcolor={4},fcolor={5},pl={6},pt={7},ondesktop={8},remdate='{9}',sound='{10}', rep={11},mem='{12}' where id = {13}"
        Public Const AddPost As String = "insert into posts (name) values('{0}')"
        Public Const DelPost As String = "delete from posts where id = {0}"
        Public Const NewPostId As String = "select max(id) from posts"
        Public Const RepeatPost As String = "update posts set remdate = '{0}' where id = {1}"


        'winkellijst
        Public Const GetShopL As String = "select * from shoppinglist order by volgorde"
        ''' <summary>
        ''' Items are tied to their list through slid, the id of the shoppinglist row.
        ''' </summary>
        Public Const GetShopI As String = "select * from shopitems where slid = {0}"
        Public Const SaveShopL As String = "update shoppinglist set name = '{0}',intray ={1},volgorde={2},ontop={3},bcolor={4},fcolor={5},pl={6},pt={7},ondesktop={8} where id = {9}"
        Public Const SaveShopI As String = "update shopitems set itemtext ='{0}',aantal={1} where id ={2}"
        Public Const AddShopL As String = "insert into shoppinglist (name) values('{0}')"
        ''' <summary>
        ''' slid and aantal go in unquoted as numbers, and only itemtext is a text literal.
        ''' </summary>
        Public Const AddShopI As String = "insert into shopitems(slid,itemtext,aantal) values({0},'{1}',{2})"
        Public Const DelShopL As String = "delete from shoppinglist where id = {0}"
        Public Const DelShopItem As String = "delete from shopitems where id ={0}"
        ''' <summary>
        ''' Removes every item of one list by slid, whereas DelShopItem removes a single item by its
        ''' own id.
        ''' </summary>
        Public Const DelShopItemS As String = "delete from shopitems where slid ={0}"
        Public Const NewShopLId As String = "select max(id) from shoppinglist"
        ''' <summary>
        ''' Each distinct item text appears once, sorted, across all lists.
        ''' </summary>
        Public Const GetAllShopItems As String = "select distinct(itemtext) from shopitems order by itemtext"

        'activation
        Public Const GetActCode As String = "select pval from parm where pname ='ACTCODE'"
        Public Const SetActCode As String = "update parm set pval='{0}' where pname='ACTCODE'"
        Public Const GetActName As String = "select pval from parm where pname ='ACTNAME'"
        Public Const SetActName As String = "update parm set pval='{0}' where pname='ACTNAME'"
        Public Const GetAct As String = "select pval from parm where pname ='ACT'"
        ''' <summary>
        ''' These fixed values are exactly the text GetUse compares against.
        ''' </summary>
        Public Const SetActOK As String = "update parm set pval='detbra' where pname='ACT'"
        Public Const SetActNOTOK As String = "update parm set pval='detintebra' where pname='ACT'"
        Public Const GetFirstUse As String = "select pval from parm where pname ='FIRSTUSE'"
        ''' <summary>
        ''' Holds the text produced by Encryption.Encrypt, not a plain date.
        ''' </summary>
        Public Const SetFirstUse As String = "update parm set pval='{0}' where pname='FIRSTUSE'"

        Public Const GetBalk As String = "select pval from parm where pname='BALK'"
        ''' <summary>
        ''' The BALK value is stored as -1 or 0.
        ''' </summary>
        Public Const SetBalkOn As String = "update parm set pval = -1 where pname='BALK'"
        Public Const SetBalkOff As String = "update parm set pval = 0 where pname='BALK'"
    End Class

    ''' <summary>
    ''' Reads and writes the activation and trial state in parm through PutSQL and GetText.
    ''' </summary>
    Public Class Params

        ''' <summary>
        ''' Each PutSQL call opens its own connection, and the returned row counts are not checked.
        ''' Code and name are escaped before they are stored.
        ''' </summary>
        Public Shared Sub Activate(ByVal code As String, ByVal name As String)
            PutSQL(SQL.SetActCode, code)
            PutSQL(SQL.SetActName, name)
            PutSQL(SQL.SetActOK)
        End Sub

        ''' <summary>
        ''' Marks the state as not activated and stores today's date, as a short date string in the
        ''' current culture, in encrypted form.
        ''' </summary>
        Public Shared Sub SetTrailStart()
            PutSQL(SQL.SetActNOTOK)
            PutSQL(SQL.SetFirstUse, Encryption.Encrypt(Now.Date.ToShortDateString))
        End Sub

        'returns
        '1 : trail
        '2 : nonactive
        '3 : active
        'in detbra geval value = detbra
        'in detintebra geval value = detintebra
        'in trailgeval value = TRAIL
        Public Shared Function GetUse() As Integer
            ' Any value other than the three listed gives 4. That includes "" for a null pval and
            ' the "ERROR" text GetText returns on failure.
            Dim res As String = GetText(SQL.GetAct)
            If res = "detbra" Then Return 3
            If res = "detintebra" Then Return 2
            If res = "TRAIL" Then Return 1
            Return 4
        End Function

        ''' <summary>
        ''' Decrypts the stored first-use text, parses it with CDate, and subtracts the days elapsed
        ''' from 15. For example, a first use 10 days ago gives 5, and one 20 days ago gives -5.
        ''' </summary>
        Public Shared Function GetDaysLeft() As Integer
            Dim tmp As String = Encryption.Decrypt(GetText(SQL.GetFirstUse))
            ' CDate parses with the current culture, matching how SetTrailStart wrote the date.
            ' Text that does not parse as a date throws here, and nothing in this method catches
            ' it.
            Dim dat As Date = CDate(tmp)
            ' DateDiff with DateInterval.Day counts day boundaries between the stored midnight
            ' date and now, so the time of day does not change the result.
            Dim d As Integer = 15 - DateDiff(DateInterval.Day, dat, Now)
            Return d
        End Function

    End Class


    ''' <summary>
    ''' Turns every character into a fixed two-character code and back. Encrypt and Decrypt depend
    ''' on that fixed width to stay in step.
    ''' </summary>
    Public Class Encryption

        ''' <summary>
        ''' Appends the two-character code of each input character in turn. A ten-character date
        ''' string therefore becomes twenty characters, and empty input gives "".
        ''' </summary>
        Public Shared Function Encrypt(ByVal input As String) As String
            Dim lst As List(Of Char) = input.ToList

            Dim res As String = ""
            Dim i As Integer
            For i = 0 To lst.Count - 1
                res &= EncryptChar(lst(i))
            Next

            Return res
        End Function

        ''' <summary>
        ''' Cuts the input into consecutive pairs. cur collects characters until it holds two, then
        ''' the next character flushes that pair to DecriptString and starts a new pair. The last
        ''' pair is flushed after the loop. With six characters, pairs 0-1 and 2-3 are decoded
        ''' inside the loop and pair 4-5 after it.
        ''' </summary>
        Public Shared Function Decrypt(ByVal input As String) As String
            Dim lst As List(Of Char) = input.ToList
            Dim cur As String = ""
            Dim res As String = ""
            Dim i As Integer
            For i = 0 To lst.Count - 1
                ' The length test runs before the current character is added, so a full pair is
                ' decoded only once the following character arrives.
                If cur.Length = 2 Then
                    res &= DecriptString(cur)
                    cur = lst(i)
                Else
                    cur &= lst(i)
                End If
            Next
            ' Without this line the final pair would never be decoded. An odd-length input leaves
            ' a single character here.
            res &= DecriptString(cur)
            Return res
        End Function

        ''' <summary>
        ''' The If checks run top to bottom and the first match wins, so each listed character has
        ''' exactly one code.
        ''' </summary>
        Private Shared Function EncryptChar(ByVal input As Char) As String
            If input = "1" Then Return "-." 'ok
            If input = "2" Then Return ",m" 'ok
            If input = "3" Then Return "df" 'ok
            If input = "4" Then Return "ed" 'ok
            If input = "5" Then Return "ju" 'ok
            If input = "6" Then Return "fr" 'ok
            If input = "7" Then Return "ik" 'ok
            If input = "8" Then Return "wd" 'ok
            If input = "9" Then Return "ol" 'ok
            If input = "0" Then Return "mj" 'ok
            If input = "+" Then Return "xe" 'ok
            If input = "!" Then Return "xd" 'ok
            If input = "%" Then Return "nh" 'ok
            If input = "&" Then Return "sw" 'ok
            If input = "/" Then Return "mq" 'ok
            If input = "?" Then Return "qÃ¶" 'ok
            If input = "q" Then Return "ld" 'ok
            If input = "w" Then Return "ps" 'ok
            If input = "e" Then Return "nr" 'ok
            If input = "r" Then Return "ls" 'ok
            If input = "t" Then Return "bt" 'ok
            If input = "y" Then Return "ns" 'ok
            If input = "u" Then Return "sd" 'ok
            If input = "i" Then Return "qm" 'ok
            If input = "o" Then Return "wn" 'ok
            If input = "p" Then Return "eb" 'ok
            If input = "Ã¥" Then Return "rv" 'ok
            If input = "Q" Then Return "tc" 'ok
            If input = "W" Then Return "yx" 'ok
            If input = "E" Then Return "uz" 'ok
            If input = "R" Then Return "im" 'ok
            If input = "T" Then Return "on" 'ok
            If input = "Y" Then Return "pb" 'ok
            If input = "U" Then Return "am" 'ok
            If input = "I" Then Return "sn" 'ok
            If input = "O" Then Return "db" 'ok
            If input = "P" Then Return "fv" 'ok
            If input = "Ã…" Then Return "gc" 'ok
            If input = "a" Then Return "hx" 'ok
            If input = "A" Then Return "jz" 'ok
            If input = "s" Then Return "km" 'ok
            If input = "S" Then Return "ln" 'ok
            If input = "d" Then Return "zm" 'ok
            If input = "D" Then Return "xn" 'ok
            If input = "f" Then Return "cb" 'ok
            If input = "F" Then Return "bb" 'ok
            If input = "g" Then Return "zz" 'ok
            If input = "G" Then Return "xx" 'ok
            If input = "h" Then Return "1m" 'ok
            If input = "H" Then Return "2n" 'ok
            If input = "j" Then Return "3b" 'ok
            If input = "J" Then Return "4v" 'ok
            If input = "k" Then Return "5c" 'ok
            If input = "K" Then Return "6x" 'ok
            If input = "l" Then Return "7z" 'ok
            If input = "L" Then Return "m1" 'ok
            If input = "Ã¶" Then Return "n2" 'ok
            If input = "Ã–" Then Return "b3" 'ok
            If input = "Ã¤" Then Return "v4" 'ok
            If input = "Ã„" Then Return "c5" 'ok
            If input = "z" Then Return "x6" 'ok
            If input = "Z" Then Return "z7" 'ok
            If input = "x" Then Return "a8" 'ok
            If input = "X" Then Return "s9" 'ok
            If input = "c" Then Return "d0" 'ok
            If input = "C" Then Return "f1" 'ok
            If input = "v" Then Return "g2" 'ok
            If input = "V" Then Return "h3" 'ok
            If input = "b" Then Return "j4" 'ok
            If input = "B" Then Return "k5" 'ok
            If input = "n" Then Return "l6" 'ok
            If input = "N" Then Return "q7" 'ok
            If input = "m" Then Return "w8" 'ok
            If input = "M" Then Return "e9" 'ok
            If input = "-" Then Return "r0" 'ok
            If input = "_" Then Return "#l" 'ok
            If input = "#" Then Return "yt" 'ok
            ' Characters not listed are kept and padded with "0", which preserves the
            ' two-character width that Decrypt relies on.
            Return input & "0"
        End Function

        ''' <summary>
        ''' Reverses EncryptChar for each listed pair. The return type is Char, so any string
        ''' returned here is cut to its first character.
        ''' </summary>
        Private Shared Function DecriptString(ByVal input As String) As Char
            If input = "-." Then Return "1"
            If input = ",m" Then Return "2"
            If input = "df" Then Return "3"
            If input = "ed" Then Return "4"
            If input = "ju" Then Return "5"
            If input = "fr" Then Return "6"
            If input = "ik" Then Return "7"
            If input = "wd" Then Return "8"
            If input = "ol" Then Return "9"
            If input = "mj" Then Return "0"
            If input = "xe" Then Return "+"
            If input = "xd" Then Return "!"
            If input = "nh" Then Return "%"
            If input = "sw" Then Return "&"
            If input = "mq" Then Return "/"
            If input = "qÃ¶" Then Return "?"
            If input = "ld" Then Return "q"
            If input = "ps" Then Return "w"
            If input = "nr" Then Return "e"
            If input = "ls" Then Return "r"
            If input = "bt" Then Return "t"
            If input = "ns" Then Return "y"
            If input = "sd" Then Return "u"
            If input = "qm" Then Return "i"
            If input = "wn" Then Return "o"
            If input = "eb" Then Return "p"
            If input = "rv" Then Return "Ã"
            If input = "tc" Then Return "Q"
            If input = "yx" Then Return "W"
            If input = "uz" Then Return "E"
            If input = "im" Then Return "R"
            If input = "on" Then Return "T"
            If input = "pb" Then Return "Y"
            If input = "am" Then Return "U"
            If input = "sn" Then Return "I"
            If input = "db" Then Return "O"
            If input = "fv" Then Return "P"
            If input = "gc" Then Return "Ã"
            If input = "hx" Then Return "a"
            If input = "jz" Then Return "A"
            If input = "km" Then Return "s"
            If input = "ln" Then Return "S"
            If input = "zm" Then Return "d"
            If input = "xn" Then Return "D"
            If input = "cb" Then Return "f"
            If input = "bb" Then Return "F"
            If input = "zz" Then Return "g"
            If input = "xx" Then Return "G"
            If input = "1m" Then Return "h"
            If input = "2n" Then Return "H"
            If input = "3b" Then Return "j"
            If input = "4v" Then Return "J"
            If input = "5c" Then Return "k"
            If input = "6x" Then Return "K"
            If input = "7z" Then Return "l"
            If input = "m1" Then Return "L"
            If input = "n2" Then Return "Ã"
            If input = "b3" Then Return "Ã"
            If input = "v4" Then Return "Ã"
            If input = "c5" Then Return "Ã"
            If input = "x6" Then Return "z"
            If input = "z7" Then Return "Z"
            If input = "a8" Then Return "x"
            If input = "s9" Then Return "X"
            If input = "d0" Then Return "c"
            If input = "f1" Then Return "C"
            If input = "g2" Then Return "v"
            If input = "h3" Then Return "V"
            If input = "j4" Then Return "b"
            If input = "k5" Then Return "B"
            If input = "l6" Then Return "n"
            If input = "q7" Then Return "N"
            If input = "w8" Then Return "m"
            If input = "e9" Then Return "M"
            If input = "r0" Then Return "-"
            If input = "#l" Then Return "_"
            If input = "yt" Then Return "#"
            ' Undoes the "0" padding added by EncryptChar's fallback, turning a pair such as x0
            ' back into x. An unknown pair without a 0 keeps only its first character once it is
            ' converted to Char.
            Return input.Replace("0", "")
        End Function

    End Class

End Class
