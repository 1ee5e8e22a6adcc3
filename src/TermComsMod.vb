''' <summary>
''' The state that the forms share: the host proxy, the community read from it, and the current
''' selection with its indexes into cy.
''' </summary>
Module TermComsMod
    Public wsd As New IBN.Service1
    Public cy As IBN.Community
    Public org As String = ""
    Public grp As String = ""
    Public ven As String = ""
    ' odx = -1 means no organization is selected; gdx and vdx likewise for group and venue.
    Public odx As Integer = -1
    Public gdx As Integer = -1
    Public vdx As Integer = -1
    Public lid As Long
    Public sid As String = "0"
    Public tid As String = ""
    Public sig As String = ""
    Public rac As Integer
    Public cmy As String = ""
    Public CmyName As String = ""
    Public manager As String
    Public managerLevel As Integer
    Public hub As String
    Public ReportMode As Integer
    Public SignedIn As Boolean
    Public exx As Single
    Public exc As String
    Public exz As Single
    Public exr As Single
    Public exy As Single
    Public dat As String = ""
    Public sDt As String
    Public eDt As String
    Public tx As IBN.Trans
    Public flg As Integer
    Public VenChanged As Boolean
    Public InLocale As Boolean
    Public ans As Boolean
    Public qes As Question
    Public wgm As waitngForm
    Public mfm As formTellerLogin
    Public fod As formPoolTotals
    Public epw As passwords
    Public rfm As Results
    Public cal As Calendar
    Public pdfPath As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "TermComsDORLERIA")

    Public Sub PlaySimpleSound()
        System.Media.SystemSounds.Beep.Play()
    End Sub

    ''' <summary>A capital at the start of each word; the other letters stay as they are.</summary>
    Public Function Capinit(s As String) As String
        Dim c() As Char = s.ToCharArray()
        For i As Integer = 0 To c.Length - 1
            If i = 0 OrElse c(i - 1) = " "c Then c(i) = Char.ToUpper(c(i))
        Next
        Return New String(c)
    End Function

    ''' <summary>The index of the organization in cy, -1 when absent.</summary>
    Public Function GetOdx(o As String) As Integer
        For i As Integer = 0 To cy.nog - 1
            If cy.org(i).org = o Then Return i
        Next
        Return -1
    End Function

    ''' <summary>The index of the group in the selected organization, -1 when absent.</summary>
    Public Function GetGdx(g As String) As Integer
        For i As Integer = 0 To cy.org(odx).ngp - 1
            If cy.org(odx).grp(i).grp = g Then Return i
        Next
        Return -1
    End Function
End Module
