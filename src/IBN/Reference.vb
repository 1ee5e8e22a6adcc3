Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace IBN
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:=Service1.NS)>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Every SOAP attribute and every IBN data class uses this value through XmlType. It sets
        ''' the SOAPAction header, which is this value followed by the method name, and the XML
        ''' namespace of each request, response and data element. The service must use the identical
        ''' string, or the serializer cannot map its replies. The AXS classes spell the same text as
        ''' a literal instead of referring to this constant, so a change here does not reach them.
        ''' </summary>
        Public Const NS As String = "http://www.sylavik2000.com/"

        '''<remarks/>
        Public Sub New()
            ' The base constructor has to run before Url is assigned, because Url belongs to the
            ' SoapHttpClientProtocol base and VB requires the base call to be the first statement.
            MyBase.New
            ' The endpoint is read from the application settings here, once per instance. Changing
            ' the setting later does not move an existing proxy; assign Url on the instance to
            ' redirect it.
            Me.Url = Global.TermComsDORLERIA.My.MySettings.Default.TermComsDORLERIA_IBN_Service1
        End Sub

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "getAxsDate", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function getAxsDate() As String
            ' Invoke is synchronous. It serializes the arguments, posts the request to Url and
            ' blocks until one of these arrives: the reply, a SOAP fault raised as SoapException,
            ' a network error raised as WebException, or the end of the Timeout period. In wrapped
            ' literal style the body is one element named after the method, holding one child per
            ' argument, so an empty argument array sends an empty wrapper.
            Dim results() As Object = Me.Invoke("getAxsDate", New Object() {})
            ' Invoke returns the reply values as an array whose first entry is the function's
            ' return value. If the reply has no return element, that entry is Nothing, and so is
            ' the result.
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "GetUserStatus", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function GetUserStatus(ByVal usr As String, ByVal pss As String) As UserInfo
            ' Invoke pairs the array entries with this method's parameters by position, and the
            ' wire element names come from the parameter names. Reordering the array or renaming
            ' usr or pss therefore changes the request the service receives.
            Dim results() As Object = Me.Invoke("GetUserStatus", New Object() {usr, pss})
            ' The serializer builds a new UserInfo from the reply. A reply without the return
            ' element yields Nothing, so test the result before reading exm or lev.
            Return CType(results(0),UserInfo)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "GetCommunity", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function GetCommunity(ByVal cmy As String) As Community
            Dim results() As Object = Me.Invoke("GetCommunity", New Object() {cmy})
            ' One call returns the whole nested tree: Community.org holds orginfo entries, each
            ' orginfo.grp holds grpinfo entries, and each grpinfo.ven holds veninfo entries.
            Return CType(results(0),Community)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "GetTracks", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function GetTracks(ByVal opt As String) As Tracks
            Dim results() As Object = Me.Invoke("GetTracks", New Object() {opt})
            ' GetTracks and GetTrack both decode into the same Tracks wrapper, so code that
            ' handles one reply can read the other through its trk array.
            Return CType(results(0),Tracks)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "GetTrack", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function GetTrack(ByVal tid As String) As Tracks
            ' tid is sent as a string element; nothing here checks or reformats it.
            Dim results() As Object = Me.Invoke("GetTrack", New Object() {tid})
            Return CType(results(0),Tracks)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "GetBalance", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function GetBalance(ByVal lid As Long) As accountStatus
            ' lid is sent as an xs:long element. The reply decodes into accountStatus, a pair of
            ' exm and bal, not into a bare number.
            Dim results() As Object = Me.Invoke("GetBalance", New Object() {lid})
            Return CType(results(0),accountStatus)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "UpdateVenue", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function UpdateVenue(ByVal ven As Venue) As String
            ' The whole Venue is serialized from its public properties in declaration order.
            ' Numeric properties are always written, so an unset bal or flg goes out as 0, while a
            ' string left as Nothing is left out rather than sent empty.
            Dim results() As Object = Me.Invoke("UpdateVenue", New Object() {ven})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "AddPinMap", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function AddPinMap(ByVal lid As Long, ByVal acc As String, ByVal pin As String) As String
            ' The three values go out as separate elements in this order; the method neither
            ' combines nor checks acc and pin.
            Dim results() As Object = Me.Invoke("AddPinMap", New Object() {lid, acc, pin})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "DeleteVenue", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function DeleteVenue(ByVal lid As Long) As String
            ' Only the key is sent. The returned string is passed back as received, and nothing
            ' here interprets it.
            Dim results() As Object = Me.Invoke("DeleteVenue", New Object() {lid})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "DeleteGroup", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function DeleteGroup(ByVal org As String, ByVal grp As String) As String
            ' org and grp are sent as separate elements; the method does no matching or case
            ' folding on them.
            Dim results() As Object = Me.Invoke("DeleteGroup", New Object() {org, grp})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "AddGroup", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function AddGroup(ByVal cmy As String, ByVal org As String, ByVal grp As String, ByVal grpLower As String, ByVal winTax As Double, ByVal salesTax As Double) As String
            ' The six entries must follow the signature order exactly, because Invoke pairs them
            ' with parameters by position. winTax and salesTax are both Double, so swapping them
            ' in the array raises no type error and simply sends each value under the other's
            ' element name.
            Dim results() As Object = Me.Invoke("AddGroup", New Object() {cmy, org, grp, grpLower, winTax, salesTax})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "NewTerminal", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function NewTerminal(ByVal ven As Venue) As Venue
            ' The returned Venue is a new object decoded from the reply. The ven passed in is not
            ' updated, so callers must use the return value to see what the service filled in.
            Dim results() As Object = Me.Invoke("NewTerminal", New Object() {ven})
            Return CType(results(0),Venue)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "setJobBalance", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function setJobBalance() As String
            ' No arguments are sent, so the wrapper element goes out empty.
            Dim results() As Object = Me.Invoke("setJobBalance", New Object() {})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "ResetTermialKeepAlive", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function ResetTermialKeepAlive(ByVal lid As Long) As Boolean
            ' Converting a missing entry to Boolean gives False, so an absent result reads the
            ' same as an explicit False.
            Dim results() As Object = Me.Invoke("ResetTermialKeepAlive", New Object() {lid})
            Return CType(results(0),Boolean)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "ResetCommunity", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function ResetCommunity(ByVal cmy As String, ByVal flag As Boolean) As String
            ' flag is written as the XML text true or false.
            Dim results() As Object = Me.Invoke("ResetCommunity", New Object() {cmy, flag})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "ResetProgram", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function ResetProgram(ByVal tid As String) As String
            ' The reply string is returned without being parsed.
            Dim results() As Object = Me.Invoke("ResetProgram", New Object() {tid})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "notifyRaceOfficial", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function notifyRaceOfficial(ByVal cmy As String, ByVal tid As String, ByVal race As Integer) As String
            ' race is an Integer written as an xs:int element, and cmy and tid come before it in
            ' that order.
            Dim results() As Object = Me.Invoke("notifyRaceOfficial", New Object() {cmy, tid, race})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "GetEditTransactions", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function GetEditTransactions(ByVal lid As Long, ByVal org As String, ByVal grp As String, ByVal sDt As String, ByVal eDt As String, ByVal tid As String, ByVal sig As String, ByVal race As Integer, ByVal flag As Integer, ByVal opt As String) As Trans
            ' The ten entries are paired with the parameters by position. sDt and eDt are strings,
            ' so dates go out exactly as the caller formatted them; no culture or format
            ' conversion happens here.
            Dim results() As Object = Me.Invoke("GetEditTransactions", New Object() {lid, org, grp, sDt, eDt, tid, sig, race, flag, opt})
            Return CType(results(0),Trans)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "UpdateTransaction", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function UpdateTransaction(ByVal trx As transactioninfo) As String
            ' The whole transactioninfo is sent, all 25 properties. Any numeric property the
            ' caller left unset goes out as 0.
            Dim results() As Object = Me.Invoke("UpdateTransaction", New Object() {trx})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "lstBetStatus", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function lstBetStatus(ByVal tic As String) As String
            ' Only the ticket string is sent, and the reply string comes back unchanged.
            Dim results() As Object = Me.Invoke("lstBetStatus", New Object() {tic})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "GetBetStatus", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function GetBetStatus(ByVal lid As Long, ByVal dat As String, ByVal tic As String, ByVal cancel As Boolean) As Trans
            ' cancel is sent as a Boolean element along with the lookup keys. The result is a
            ' Trans wrapper, the same shape that GetEditTransactions returns.
            Dim results() As Object = Me.Invoke("GetBetStatus", New Object() {lid, dat, tic, cancel})
            Return CType(results(0),Trans)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "AccountInfoROS", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function AccountInfoROS(ByVal lid As Long) As accountClass
            ' The reply decodes into accountClass. Any property whose element is absent keeps its
            ' default: Nothing for strings, 0 for numbers and False for Booleans.
            Dim results() As Object = Me.Invoke("AccountInfoROS", New Object() {lid})
            Return CType(results(0),accountClass)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "UpdateAccountROS", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAccountROS(ByVal lid As Long, ByVal field As String, ByVal value As String) As String
            ' field and value are both strings, so a numeric or Boolean account setting travels as
            ' text, and any parsing of it happens outside this method.
            Dim results() As Object = Me.Invoke("UpdateAccountROS", New Object() {lid, field, value})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "populateUTDxmlFiles", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function populateUTDxmlFiles() As String()
            ' The result is a string array; CType here only casts the decoded array and does not
            ' copy or filter it.
            Dim results() As Object = Me.Invoke("populateUTDxmlFiles", New Object() {})
            Return CType(results(0),String())
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "AdjustAccount", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function AdjustAccount(ByVal lid As Long, ByVal amount As Double) As Double
            ' amount is a Double, so a value such as 0.1 goes out as its nearest binary double. A
            ' missing result converts to 0.
            Dim results() As Object = Me.Invoke("AdjustAccount", New Object() {lid, amount})
            Return CType(results(0),Double)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "SendMessage", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function SendMessage(ByVal cmy As String, ByVal org As String, ByVal grp As String, ByVal lid As Long, ByVal text As String) As String
            ' lid is the fourth entry, between grp and text, and the order must match the
            ' signature.
            Dim results() As Object = Me.Invoke("SendMessage", New Object() {cmy, org, grp, lid, text})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "GetRaceResult", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function GetRaceResult(ByVal tid As String, ByVal dat As String, ByVal race As Integer) As String
            ' race is the third entry, after tid and dat; dat is sent as the caller's text.
            Dim results() As Object = Me.Invoke("GetRaceResult", New Object() {tid, dat, race})
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        <SoapDocumentMethodAttribute(NS & "GetEntries", RequestNamespace:=NS, ResponseNamespace:=NS, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>  _
        Public Function GetEntries(ByVal tid As String, ByVal dat As String) As String()
            ' Both arguments are strings, and the result is the decoded string array cast without
            ' conversion.
            Dim results() As Object = Me.Invoke("GetEntries", New Object() {tid, dat})
            Return CType(results(0),String())
        End Function
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class UserInfo
        ''' <summary>
        ''' The serializer writes these properties as elements in declaration order, so reordering
        ''' the declarations changes the order of the outgoing XML.
        ''' </summary>
        Public Property exm As String
        Public Property nam As String
        ''' <summary>
        ''' lev is an Integer and reads 0 when its element is absent.
        ''' </summary>
        Public Property lev As Integer
        Public Property org As String
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class Community
        ''' <summary>
        ''' Like Trans and Tracks, this class pairs a message string, a count and an array.
        ''' </summary>
        Public Property exm As String
        ''' <summary>
        ''' nog is read straight from the reply; nothing in this class keeps it equal to the length
        ''' of org.
        ''' </summary>
        Public Property nog As Integer
        ''' <summary>
        ''' When the reply has no org element the array stays Nothing, so guard before a For Each.
        ''' </summary>
        Public Property org As orginfo()
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class orginfo
        ''' <summary>
        ''' Each orginfo is the middle level of the tree returned by GetCommunity.
        ''' </summary>
        Public Property org As String
        Public Property exc As String
        ''' <summary>
        ''' exr, exz and exy are Single; the same three names appear again in DateSummary.
        ''' </summary>
        Public Property exr As Single
        Public Property exz As Single
        Public Property exy As Single
        Public Property bnk As String
        Public Property vgp As String
        Public Property ngp As Integer
        ''' <summary>
        ''' This array holds grpinfo entries, which in turn hold veninfo entries. ngp is not tied to
        ''' the array's length by anything in this class.
        ''' </summary>
        Public Property grp As grpinfo()
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class grpinfo
        ''' <summary>
        ''' Each grpinfo sits inside an orginfo.grp array.
        ''' </summary>
        Public Property grp As String
        Public Property exx As Single
        Public Property stx As Single
        ''' <summary>
        ''' idl and nvn are Integers filled from the reply, and each reads 0 when absent.
        ''' </summary>
        Public Property idl As Integer
        Public Property nvn As Integer
        ''' <summary>
        ''' This array stays Nothing when the group element in the reply has no ven child.
        ''' </summary>
        Public Property ven As veninfo()
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class veninfo
        ''' <summary>
        ''' veninfo and Venue share most property names but are separate types with no common base.
        ''' veninfo lacks exm and adds pcc and ppn, so moving data between them means copying
        ''' property by property.
        ''' </summary>
        Public Property lid As Long
        Public Property org As String
        Public Property grp As String
        Public Property ven As String
        Public Property typ As String
        ''' <summary>
        ''' bal is a Double and reads 0 when its element is missing.
        ''' </summary>
        Public Property bal As Double
        Public Property cid As Long
        Public Property acc As String
        Public Property pin As String
        Public Property pcc As String
        Public Property ppn As String
        Public Property job As String
        Public Property tx1 As String
        Public Property tx2 As String
        ''' <summary>
        ''' flg is an Integer whose meaning this class does not define; it is passed through as
        ''' received.
        ''' </summary>
        Public Property flg As Integer
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class Venue
        ''' <summary>
        ''' exm is the first element written when a Venue is sent to UpdateVenue or NewTerminal.
        ''' </summary>
        Public Property exm As String
        ''' <summary>
        ''' lid is a Long, written as xs:long.
        ''' </summary>
        Public Property lid As Long
        Public Property org As String
        Public Property grp As String
        Public Property ven As String
        Public Property typ As String
        ''' <summary>
        ''' bal is always written on send, as 0 if the caller never set it.
        ''' </summary>
        Public Property bal As Double
        Public Property cid As Long
        Public Property acc As String
        Public Property pin As String
        Public Property job As String
        Public Property tx1 As String
        Public Property tx2 As String
        ''' <summary>
        ''' flg is likewise always written on send, as 0 when unset.
        ''' </summary>
        Public Property flg As Integer
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class accountStatus
        ''' <summary>
        ''' accountStatus is the reply shape of GetBalance.
        ''' </summary>
        Public Property exm As String
        ''' <summary>
        ''' bal is read from the reply as a Double and stays 0 when the element is missing.
        ''' </summary>
        Public Property bal As Double
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class Tracks
        ''' <summary>
        ''' In this class, nts is independent of the length of trk.
        ''' </summary>
        Public Property nts As Integer
        ''' <summary>
        ''' trk stays Nothing when the reply has no trk element.
        ''' </summary>
        Public Property trk As trackinfo()
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class trackinfo
        ''' <summary>
        ''' Every property except nrs is a string, and the class parses none of them.
        ''' </summary>
        Public Property tid As String
        Public Property trk As String
        ''' <summary>
        ''' dat stays as text, so no date format or culture is applied to it.
        ''' </summary>
        Public Property dat As String
        Public Property crc As String
        Public Property rcs As String
        Public Property rce As String
        ''' <summary>
        ''' nrs is the only numeric property here and reads 0 when absent.
        ''' </summary>
        Public Property nrs As Integer
        Public Property tps As String
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class Trans
        ''' <summary>
        ''' Trans is the reply shape of both GetEditTransactions and GetBetStatus.
        ''' </summary>
        Public Property exm As String
        ''' <summary>
        ''' ntx is a separate count; it is not derived from trx.
        ''' </summary>
        Public Property ntx As Integer
        ''' <summary>
        ''' trx stays Nothing when no trx element arrives.
        ''' </summary>
        Public Property trx As transactioninfo()
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class transactioninfo
        ''' <summary>
        ''' A transactioninfo is also the argument to UpdateTransaction, so each property here is
        ''' both read from replies and sent in requests.
        ''' </summary>
        Public Property tic As String
        Public Property ser As String
        Public Property dat As String
        ''' <summary>
        ''' lid and ldx are Longs, written as xs:long.
        ''' </summary>
        Public Property lid As Long
        Public Property ldx As Long
        Public Property org As String
        Public Property grp As String
        Public Property ven As String
        Public Property vns As String
        Public Property tid As String
        Public Property trk As String
        ''' <summary>
        ''' rac is an Integer and reads 0 when absent.
        ''' </summary>
        Public Property rac As Integer
        Public Property sig As String
        Public Property tps As String
        Public Property txt As String
        ''' <summary>
        ''' dol, amt, pay, rfd and wtx are all Doubles.
        ''' </summary>
        Public Property dol As Double
        ''' <summary>
        ''' exr is a Single. Multiplying it by a Double amount first widens it and keeps its Single
        ''' rounding. For example, 0.1 stored as a Single widens to about 0.10000000149, so 1000
        ''' times it gives about 100.0000015 rather than 100.
        ''' </summary>
        Public Property exr As Single
        Public Property amt As Double
        Public Property pay As Double
        Public Property rfd As Double
        Public Property wtx As Double
        Public Property sts As String
        ''' <summary>
        ''' flg is an Integer passed through unchanged.
        ''' </summary>
        Public Property flg As Integer
        ''' <summary>
        ''' cdt and ctm are strings; no date or time parsing happens here.
        ''' </summary>
        Public Property cdt As String
        Public Property ctm As String
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class accountClass
        ''' <summary>
        ''' accountClass is the reply shape of AccountInfoROS. Each element name matches its
        ''' property exactly, including the mixed case of Zip, Balance and VIP.
        ''' </summary>
        Public Property exm As String
        Public Property lid As Long
        Public Property accountId As String
        Public Property accountGroupId As String
        Public Property externalAccountId As String
        Public Property patronId As String
        Public Property user As String
        Public Property pin As String
        Public Property password As String
        Public Property referenceId As String
        Public Property tournamentId As String
        Public Property contestId As String
        Public Property currencyId As String
        Public Property secondaryId As String
        Public Property securityPhrase As String
        Public Property firstName As String
        Public Property middleInitial As String
        Public Property lastName As String
        Public Property taxId As String
        Public Property dateOfBirth As String
        Public Property addressLine1 As String
        Public Property city As String
        Public Property state As String
        Public Property Zip As String
        Public Property country As String
        Public Property area As String
        Public Property phone As String
        Public Property email As String
        Public Property notes As String
        Public Property reason As String
        Public Property expires As String
        Public Property language As String
        ''' <summary>
        ''' ExtensionData here is an ordinary String property and is serialized like every other
        ''' element.
        ''' </summary>
        Public Property ExtensionData As String
        ''' <summary>
        ''' Balance and Fee are Doubles and read 0 when absent.
        ''' </summary>
        Public Property Balance As Double
        Public Property Fee As Double
        ''' <summary>
        ''' block and promotion are Integers and read 0 when absent.
        ''' </summary>
        Public Property block As Integer
        Public Property promotion As Integer
        ''' <summary>
        ''' VIP and the five Booleans after it read False whenever their element is missing.
        ''' </summary>
        Public Property VIP As Boolean
        Public Property W2G As Boolean
        Public Property noTax As Boolean
        Public Property checks As Boolean
        Public Property verified As Boolean
        Public Property disabled As Boolean
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class GIDXsession
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:=Service1.NS)>  _
    Partial Public Class accountReg
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CompleteSignupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' These are the reply values; Result reads only index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to this assembly. Outside code only receives instances
        ''' through the completion delegates.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error, the cancelled flag and userState, and
            ' RaiseExceptionIfNecessary reads them later in Result.
            MyBase.New(exception, cancelled, userState)
            ' The array is kept by reference, not copied. Changes made to it by the caller after
            ' construction show up in Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GIDXsession
            Get
                ' Reading Result rethrows the stored failure before the payload is touched. If the
                ' call was cancelled it throws InvalidOperationException, and if it failed the
                ' error comes wrapped in a TargetInvocationException. Check Error and Cancelled
                ' first to avoid the throw.
                Me.RaiseExceptionIfNecessary
                ' The cast runs only after the failure check, so a failed call never reaches this
                ' index. Only the first entry of the reply array is read.
                Return CType(Me.results(0),GIDXsession)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CompleteAlertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply values exactly as they were handed to the constructor.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly can create these arguments, the same as with the other
        ''' completion classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the failure, the cancellation state and the caller's token to the base class
            ' so that Result can rethrow them.
            MyBase.New(exception, cancelled, userState)
            ' The array is stored as given; nothing checks that it has an entry.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As accountReg
            Get
                ' This follows the same rule as the signup result: the failure check must come
                ' before the cast.
                Me.RaiseExceptionIfNecessary
                ' If index 0 holds an object of another type, the cast throws
                ' InvalidCastException. If results is Nothing, the indexing throws
                ' NullReferenceException.
                Return CType(Me.results(0),accountReg)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AdjustAccountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply values, of which only index 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built the same way as the other completion argument classes, with assembly-only
        ''' construction.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the state that the check in Result depends on.
            MyBase.New(exception, cancelled, userState)
            ' Stored without a length check, so an empty array fails only when Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Double
            Get
                ' Without this check, a failed call would fall through to the cast below and look
                ' like a normal balance.
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off, an empty first entry converts to 0 here instead of
                ' throwing. A zero result therefore cannot be told apart from a missing one.
                Return CType(Me.results(0),Double)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub CompleteSignupCompletedEventHandler(ByVal sender As Object, ByVal e As CompleteSignupCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub CompleteAlertCompletedEventHandler(ByVal sender As Object, ByVal e As CompleteAlertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub AdjustAccountCompletedEventHandler(ByVal sender As Object, ByVal e As AdjustAccountCompletedEventArgs)
    
End Namespace

Namespace AXS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.sylavik2000.com/")>  _
    Partial Public Class DateSummaryinfo
        
        ''' <summary>
        ''' XmlSerializer matches each public property to an element by name. Renaming a property
        ''' silently drops that value on read, and the value stays at its default.
        ''' </summary>
        Private datField As String
        
        ''' <summary>
        ''' cur is a string, and nothing here compares it with DateSummary.curMisMatch.
        ''' </summary>
        Private curField As String
        
        ''' <summary>
        ''' cnt is an Integer that the class never derives from other fields.
        ''' </summary>
        Private cntField As Integer
        
        ''' <summary>
        ''' Absent numeric elements deserialize as 0, so 0 here does not prove the service sent 0.
        ''' Double is binary floating point, so 0.1 + 0.2 reads back as 0.30000000000000004. Round
        ''' amounts before comparing or displaying them.
        ''' </summary>
        Private amtField As Double
        
        ''' <summary>
        ''' pay and rfd are stored exactly as received; the class computes nothing from them.
        ''' </summary>
        Private payField As Double
        
        Private rfdField As Double
        
        ''' <summary>
        ''' avg is stored, not computed. With amt 100 and cnt 4, it reads 25 only if the reply says
        ''' 25.
        ''' </summary>
        Private avgField As Double
        
        '''<remarks/>
        Public Property dat() As String
            Get
                ' Each getter returns its backing field directly, with no copy or conversion.
                Return Me.datField
            End Get
            Set
                ' Each setter accepts any value, including Nothing, with no validation.
                Me.datField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cur() As String
            Get
                Return Me.curField
            End Get
            Set
                Me.curField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                ' cnt accepts negative values; nothing restricts its range.
                Me.cntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                ' Setting amt does not update avg or any other field.
                Me.amtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                ' rfd is independent of pay and amt in this class.
                Me.rfdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property avg() As Double
            Get
                Return Me.avgField
            End Get
            Set
                ' Setting avg leaves amt and cnt untouched, and setting those does not update avg.
                Me.avgField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1586.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.sylavik2000.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class DateSummary
        
        ''' <summary>
        ''' XmlSerializer uses the property names as the element names on the wire, so renaming a
        ''' property breaks the match with the service. A value type whose element is missing keeps
        ''' 0 or False.
        ''' </summary>
        Private exmField As String
        
        ''' <summary>
        ''' nvn and cnt are Integers filled from the reply.
        ''' </summary>
        Private nvnField As Integer
        
        Private cntField As Integer
        
        ''' <summary>
        ''' Single carries about 7 significant digits. A rate such as 1.23456789 comes back as about
        ''' 1.234568, and multiplying large amounts by it carries that error into the result.
        ''' </summary>
        Private exrField As Single
        
        ''' <summary>
        ''' exz and exy have the same Single type as exr.
        ''' </summary>
        Private exzField As Single
        
        Private exyField As Single
        
        ''' <summary>
        ''' amt, pay, rfd and avg are Doubles stored as received.
        ''' </summary>
        Private amtField As Double
        
        Private payField As Double
        
        Private rfdField As Double
        
        Private avgField As Double
        
        ''' <summary>
        ''' A missing element leaves this False, the same as an explicit False.
        ''' </summary>
        Private curMisMatchField As Boolean
        
        ''' <summary>
        ''' Each entry uses the DateSummaryinfo shape. The array length follows the reply and is not
        ''' tied to cnt by anything in this class, so read its length rather than cnt when looping
        ''' over it.
        ''' </summary>
        Private trxField() As DateSummaryinfo
        
        '''<remarks/>
        Public Property exm() As String
            Get
                ' exm is returned as stored, and is Nothing when the reply lacked it.
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nvn() As Integer
            Get
                Return Me.nvnField
            End Get
            Set
                Me.nvnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property exr() As Single
            Get
                ' The getter returns the Single as stored, so using it in a Double calculation
                ' carries its rounding along.
                Return Me.exrField
            End Get
            Set
                Me.exrField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property exz() As Single
            Get
                Return Me.exzField
            End Get
            Set
                Me.exzField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property exy() As Single
            Get
                Return Me.exyField
            End Get
            Set
                Me.exyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                Me.rfdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property avg() As Double
            Get
                Return Me.avgField
            End Get
            Set
                Me.avgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property curMisMatch() As Boolean
            Get
                Return Me.curMisMatchField
            End Get
            Set
                ' Setting curMisMatch has no effect on any other field.
                Me.curMisMatchField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property trx() As DateSummaryinfo()
            Get
                ' Returns the stored array itself, so changing an element of the returned array
                ' changes this object's data.
                Return Me.trxField
            End Get
            Set
                ' Stores the caller's array reference, so later changes to that array show through
                ' trx.
                Me.trxField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetDateSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply values; Result reads index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Construction is limited to this assembly; outside code only receives finished instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the error, cancellation state and userState for the check in
            ' Result.
            MyBase.New(exception, cancelled, userState)
            ' Nothing here checks that the array has an entry.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DateSummary
            Get
                ' This follows the same rule as the other results: the failure check must come
                ' before the cast.
                Me.RaiseExceptionIfNecessary
                ' A mismatched type at index 0 throws InvalidCastException here, and an empty
                ' array throws IndexOutOfRangeException.
                Return CType(Me.results(0),DateSummary)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub GetDateSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As GetDateSummaryCompletedEventArgs)
    
End Namespace
