' The wager host stand-in's data and calls: the communities, users, tracks, tickets and accounts
' loaded from the seed file and kept in memory for as long as the host runs. Each method answers
' the service call of the same name from this data and its input.
Imports System.IO
Imports System.Xml.Serialization
Imports TermComsDORLERIA.IBN

<XmlRoot([Namespace]:=Service1.NS), XmlType([Namespace]:=Service1.NS)>
Public Class Store
    Public communities As Cmy()
    Public users As User()
    Public tracks As trackinfo()
    Public runners As Runner()
    Public tickets As List(Of transactioninfo)
    Public accounts As accountClass()
    Public files As String()

    ''' <summary>The community that the called path names (wsIBN.asmx gives IBN).</summary>
    <XmlIgnore> Public PathCommunity As String
    <XmlIgnore> Public ReadOnly Official As New List(Of String)
    <XmlIgnore> Public ReadOnly KeepAlives As New List(Of Long)
    <XmlIgnore> Public ReadOnly PinMap As New Dictionary(Of String, Long)
    <XmlIgnore> Public ReadOnly Messages As New List(Of String)

    <XmlType([Namespace]:=Service1.NS)>
    Public Class Cmy
        Public name As String
        Public org As orginfo()
    End Class

    <XmlType([Namespace]:=Service1.NS)>
    Public Class User
        Public cmy, usr, pss, nam, org As String
        Public lev As Integer
    End Class

    ''' <summary>A runner of a track's race, with its finishing place once the race is run (0 before).</summary>
    <XmlType([Namespace]:=Service1.NS)>
    Public Class Runner
        Public tid, name As String
        Public race, num, place As Integer
    End Class

    Public Shared Function Load(file As String) As Store
        Using f As FileStream = IO.File.OpenRead(file)
            Return CType(New XmlSerializer(GetType(Store)).Deserialize(f), Store)
        End Using
    End Function

    Private Function FindCommunity(name As String) As Cmy
        Return communities.FirstOrDefault(Function(c) c.name.Equals(name, StringComparison.OrdinalIgnoreCase))
    End Function

    Private Function FindOrg(name As String) As orginfo
        Return communities.SelectMany(Function(c) c.org).FirstOrDefault(Function(o) o.org = name)
    End Function

    Private Function Groups() As IEnumerable(Of grpinfo)
        Return communities.SelectMany(Function(c) c.org).SelectMany(Function(o) o.grp)
    End Function

    Private Function Venues() As IEnumerable(Of veninfo)
        Return Groups().SelectMany(Function(g) g.ven)
    End Function

    Private Function FindAccount(lid As Long) As accountClass
        Return accounts.FirstOrDefault(Function(x) x.lid = lid)
    End Function

    Private Function FindVenue(lid As Long) As veninfo
        Return Venues().FirstOrDefault(Function(v) v.lid = lid)
    End Function

    Private Function FindGroup(org As String, grp As String) As grpinfo
        Dim o As orginfo = FindOrg(org)
        Return If(o Is Nothing, Nothing, o.grp.FirstOrDefault(Function(g) g.grp.Equals(grp, StringComparison.OrdinalIgnoreCase)))
    End Function

    Private Function FindTrack(tid As String) As trackinfo
        Return tracks.FirstOrDefault(Function(t) t.tid.Equals(tid, StringComparison.OrdinalIgnoreCase))
    End Function

    Private Function FindTicket(tic As String) As transactioninfo
        Return tickets.FirstOrDefault(Function(t) t.tic = tic)
    End Function

    Private Shared Function OneTicket(t As transactioninfo) As Trans
        If t Is Nothing Then Return New Trans With {.exm = "TICKET NOT FOUND", .trx = New transactioninfo() {}}
        Return New Trans With {.exm = "success", .ntx = 1, .trx = New transactioninfo() {t}}
    End Function

    Public Function getAxsDate() As String
        Return DateTime.Today.ToString("yyyy-MM-dd")
    End Function

    Public Function GetUserStatus(usr As String, pss As String) As UserInfo
        Dim u As User = users.FirstOrDefault(Function(x) x.cmy = PathCommunity AndAlso x.usr.Equals(usr, StringComparison.OrdinalIgnoreCase))
        If u Is Nothing Then Return New UserInfo With {.exm = "USER NOT FOUND"}
        If u.pss <> pss Then Return New UserInfo With {.exm = "PASSWORD INCORRECT"}
        Return New UserInfo With {.exm = "success", .nam = u.nam, .lev = u.lev, .org = u.org}
    End Function

    Public Function GetCommunity(cmy As String) As Community
        Dim c As Cmy = FindCommunity(cmy)
        If c Is Nothing Then Return New Community With {.exm = "COMMUNITY NOT FOUND " & cmy}
        For Each o As orginfo In c.org
            o.ngp = o.grp.Length
            For Each g As grpinfo In o.grp
                g.nvn = g.ven.Length
            Next
        Next
        Return New Community With {.exm = "success", .nog = c.org.Length, .org = c.org}
    End Function

    Public Function GetTracks(opt As String) As Tracks
        Return New Tracks With {.nts = tracks.Length, .trk = tracks}
    End Function

    Public Function GetTrack(tid As String) As Tracks
        Dim t As trackinfo = FindTrack(tid)
        Return If(t Is Nothing, New Tracks, New Tracks With {.nts = 1, .trk = New trackinfo() {t}})
    End Function

    Public Function GetBalance(lid As Long) As accountStatus
        Dim v As veninfo = FindVenue(lid)
        If v IsNot Nothing Then Return New accountStatus With {.exm = "success", .bal = v.bal}
        Dim a As accountClass = FindAccount(lid)
        If a IsNot Nothing Then Return New accountStatus With {.exm = "success", .bal = a.Balance}
        Return New accountStatus With {.exm = "ACCOUNT NOT FOUND " & lid}
    End Function

    Public Function UpdateVenue(ven As Venue) As String
        Dim v As veninfo = FindVenue(ven.lid)
        If v Is Nothing Then Return "VENUE NOT FOUND " & ven.lid
        v.ven = ven.ven : v.typ = ven.typ : v.bal = ven.bal : v.cid = ven.cid : v.acc = ven.acc : v.pin = ven.pin
        v.job = ven.job : v.tx1 = ven.tx1 : v.tx2 = ven.tx2 : v.flg = ven.flg
        Return "success"
    End Function

    Public Function AddPinMap(lid As Long, acc As String, pin As String) As String
        If FindVenue(lid) Is Nothing Then Return "VENUE NOT FOUND " & lid
        PinMap(acc & "|" & pin) = lid
        Return "success"
    End Function

    Public Function DeleteVenue(lid As Long) As String
        For Each g As grpinfo In Groups()
            If g.ven.Any(Function(v) v.lid = lid) Then
                g.ven = g.ven.Where(Function(v) v.lid <> lid).ToArray()
                Return "success"
            End If
        Next
        Return "VENUE NOT FOUND " & lid
    End Function

    Public Function DeleteGroup(org As String, grp As String) As String
        Dim g As grpinfo = FindGroup(org, grp)
        If g Is Nothing Then Return "GROUP NOT FOUND " & grp
        Dim o As orginfo = FindOrg(org)
        o.grp = o.grp.Where(Function(x) x IsNot g).ToArray()
        Return "success"
    End Function

    Public Function AddGroup(cmy As String, org As String, grp As String, grpLower As String, winTax As Double, salesTax As Double) As String
        Dim o As orginfo = FindOrg(org)
        If o Is Nothing Then Return "ORGANIZATION NOT FOUND " & org
        If FindGroup(org, grpLower) IsNot Nothing Then Return "GROUP EXISTS " & grp
        o.grp = o.grp.Concat({New grpinfo With {.grp = grp, .exx = CSng(winTax), .stx = CSng(salesTax), .idl = o.grp(0).idl, .ven = New veninfo() {}}}).ToArray()
        Return "success"
    End Function

    ''' <summary>Adds the venue to its group under a new six-digit lid.</summary>
    Public Function NewTerminal(ven As Venue) As Venue
        Dim g As grpinfo = FindGroup(ven.org, ven.grp)
        If g Is Nothing Then ven.exm = "GROUP NOT FOUND " & ven.grp : Return ven
        Dim rnd As New Random
        Do
            ven.lid = rnd.Next(100000, 1000000)
        Loop While FindVenue(ven.lid) IsNot Nothing OrElse accounts.Any(Function(a) a.lid = ven.lid)
        g.ven = g.ven.Concat({New veninfo With {.lid = ven.lid, .org = ven.org, .grp = ven.grp, .ven = ven.ven, .typ = ven.typ, .bal = ven.bal, .cid = ven.cid,
            .acc = ven.acc, .pin = ven.pin, .job = ven.job, .tx1 = ven.tx1, .tx2 = ven.tx2, .flg = ven.flg}}).ToArray()
        ven.exm = "success"
        Return ven
    End Function

    ''' <summary>Each venue's balance is its sales less what it paid and refunded.</summary>
    Public Function setJobBalance() As String
        For Each v As veninfo In Venues()
            v.bal = tickets.Where(Function(t) t.lid = v.lid).Sum(Function(t) t.amt - t.pay - t.rfd)
        Next
        Return "success"
    End Function

    Public Function ResetTermialKeepAlive(lid As Long) As Boolean
        If FindVenue(lid) Is Nothing Then Return False
        KeepAlives.Add(lid)
        Return True
    End Function

    Public Function ResetCommunity(cmy As String, flag As Boolean) As String
        Return If(FindCommunity(cmy) Is Nothing, "COMMUNITY NOT FOUND " & cmy, "success")
    End Function

    Public Function ResetProgram(tid As String) As String
        Dim t As trackinfo = FindTrack(tid)
        If t Is Nothing Then Return "TRACK NOT FOUND " & tid
        t.crc = t.rcs
        Return "success"
    End Function

    Public Function notifyRaceOfficial(cmy As String, tid As String, race As Integer) As String
        Dim t As trackinfo = FindTrack(tid)
        If t Is Nothing Then Return "TRACK NOT FOUND " & tid
        Official.Add(t.tid & "-" & race)
        t.crc = CStr(race + 1)
        Return "success"
    End Function

    ''' <summary>The tickets of the called community (every one on the POST host); empty strings and
    ''' 0 are no filter; flag 1 active, 2 resolved, 3 settled.</summary>
    Public Function GetEditTransactions(lid As Long, org As String, grp As String, sDt As String, eDt As String, tid As String, sig As String, race As Integer, flag As Integer, opt As String) As Trans
        Dim c As Cmy = FindCommunity(PathCommunity)
        Dim found As transactioninfo() = tickets.Where(Function(t) (c Is Nothing OrElse c.org.Any(Function(o) o.org = t.org)) AndAlso (lid = 0 OrElse t.lid = lid) AndAlso (org = "" OrElse t.org = org) AndAlso (grp = "" OrElse t.grp = grp) AndAlso
            (sDt = "" OrElse String.CompareOrdinal(t.dat, sDt) >= 0) AndAlso (eDt = "" OrElse String.CompareOrdinal(t.dat, eDt) <= 0) AndAlso
            (tid = "" OrElse t.tid.Equals(tid, StringComparison.OrdinalIgnoreCase)) AndAlso (sig = "" OrElse t.sig = sig) AndAlso (race = 0 OrElse t.rac = race) AndAlso
            (flag = 0 OrElse t.flg = flag)).ToArray()
        Return New Trans With {.exm = "success", .ntx = found.Length, .trx = found}
    End Function

    Public Function UpdateTransaction(trx As transactioninfo) As String
        Dim t As transactioninfo = FindTicket(trx.tic)
        If t Is Nothing Then Return "TICKET NOT FOUND " & trx.tic
        t.sts = trx.sts : t.amt = trx.amt : t.pay = trx.pay : t.rfd = trx.rfd : t.wtx = trx.wtx : t.cdt = trx.cdt : t.ctm = trx.ctm : t.flg = trx.flg
        Return "success"
    End Function

    Public Function lstBetStatus(tic As String) As String
        Dim t As transactioninfo = FindTicket(tic)
        If t Is Nothing Then Return "TICKET NOT FOUND " & tic
        t.flg = 3
        Return "success"
    End Function

    Public Function GetBetStatus(lid As Long, dat As String, tic As String, cancel As Boolean) As Trans
        Dim t As transactioninfo = FindTicket(tic)
        If t IsNot Nothing AndAlso cancel Then
            t.sts = "Cancel"
            t.flg = 3
        End If
        Return OneTicket(t)
    End Function

    Public Function AccountInfoROS(lid As Long) As accountClass
        Dim a As accountClass = FindAccount(lid)
        If a Is Nothing Then Return New accountClass With {.exm = "NO ACCOUNT FOR LID " & lid}
        a.exm = "success"
        Return a
    End Function

    ''' <summary>Sets the account's field whose name starts with the one given, in any case; the
    ''' flags take 1 or 0.</summary>
    Public Function UpdateAccountROS(lid As Long, field As String, value As String) As String
        Dim a As accountClass = FindAccount(lid)
        If a Is Nothing Then Return "NO ACCOUNT FOR LID " & lid
        Dim p As Reflection.PropertyInfo = GetType(accountClass).GetProperties().FirstOrDefault(Function(x) x.Name.StartsWith(field, StringComparison.OrdinalIgnoreCase))
        If p Is Nothing Then Return "UNKNOWN FIELD " & field
        If p.PropertyType Is GetType(Boolean) Then
            p.SetValue(a, value = "1")
        Else
            Try
                p.SetValue(a, Convert.ChangeType(value, p.PropertyType, Globalization.CultureInfo.InvariantCulture))
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                Return "BAD VALUE " & value & " FOR " & field
            End Try
        End If
        Return "success"
    End Function

    Public Function populateUTDxmlFiles() As String()
        Return files
    End Function

    Public Function AdjustAccount(lid As Long, amount As Double) As Double
        Dim v As veninfo = FindVenue(lid)
        If v IsNot Nothing Then v.bal += amount : Return v.bal
        Dim a As accountClass = FindAccount(lid)
        If a Is Nothing Then Throw New ArgumentException("ACCOUNT NOT FOUND " & lid)
        a.Balance += amount
        Return a.Balance
    End Function

    ''' <summary>Keeps the text for each terminal of the selection; blank organization and group
    ''' and lid 0 reach the whole community.</summary>
    Public Function SendMessage(cmy As String, org As String, grp As String, lid As Long, text As String) As String
        Dim c As Cmy = FindCommunity(cmy)
        If c Is Nothing Then Return "COMMUNITY NOT FOUND " & cmy
        Dim sent As Integer = 0
        For Each v As veninfo In c.org.SelectMany(Function(o) o.grp).SelectMany(Function(g) g.ven)
            If (org = "" OrElse v.org = org) AndAlso (grp = "" OrElse v.grp = grp) AndAlso (lid = 0 OrElse v.lid = lid) Then
                Messages.Add(v.lid & ":" & text)
                sent += 1
            End If
        Next
        Return If(sent = 0, "NO TERMINALS SELECTED", "success")
    End Function

    Public Function GetRaceResult(tid As String, dat As String, race As Integer) As String
        Dim placed As Runner() = runners.Where(Function(r) r.tid = tid AndAlso r.race = race AndAlso r.place > 0).OrderBy(Function(r) r.place).ToArray()
        If placed.Length = 0 Then Return "NO RESULT FOR " & tid & " RACE " & race
        Return String.Join(", ", placed.Select(Function(r) r.place & ". " & r.num & " " & r.name))
    End Function

    Public Function GetEntries(tid As String, dat As String) As String()
        Return runners.Where(Function(r) r.tid = tid).Select(Function(r) r.race & ", " & r.num & ", " & r.name).ToArray()
    End Function
End Class
