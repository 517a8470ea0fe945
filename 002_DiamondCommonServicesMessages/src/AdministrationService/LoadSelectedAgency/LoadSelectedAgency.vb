Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadSelectedAgency

    ''' <summary>
    ''' Search criteria for agencies. With EmitDefaultValue False, only criteria actually given are
    ''' written. 0 and Nothing are left out, and the serializing hook first turns blank text into
    ''' Nothing.
    ''' </summary>
    <DataContract()>
    Public Class RequestData : Inherits Messages.RequestDataBase

        ' gets agency information from query criteria


#Region " Data Members "



        ''' <summary>
        ''' 0 is never written, so the receiver sees 0 both for "0 sent" and for "nothing sent".
        ''' </summary>
        <DataMember(Name:="CompanyID", EmitDefaultValue:=False)>
        Private m_CompanyID As Integer = 0


        ''' <summary>
        ''' As with CompanyID, a StateID of 0 is never written. No hook touches the Integer members.
        ''' A missing value deserializes as 0 anyway, because that is the Integer default, so the
        ''' receiver needs no restore step for these.
        ''' </summary>
        <DataMember(Name:="StateID", EmitDefaultValue:=False)>
        Private m_StateID As Integer = 0


        ''' <summary>
        ''' LOBID follows the same rule. A caller cannot send LOBID 0 as a real criterion, because
        ''' on the receiving side 0 and "not sent" look the same.
        ''' </summary>
        <DataMember(Name:="LOBID", EmitDefaultValue:=False)>
        Private m_LOBID As Integer = 0


        ''' <summary>
        ''' These "" initial values apply only to objects built with New. Deserialized objects get
        ''' "" from the OnDeserialized hook instead.
        ''' </summary>
        <DataMember(Name:="AgencyName", EmitDefaultValue:=False)>
        Private m_AgencyName As String = ""

        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
        Private m_AgencyCode As String = ""


        <DataMember(Name:="City", EmitDefaultValue:=False)>
        Private m_City As String = ""


        <DataMember(Name:="County", EmitDefaultValue:=False)>
        Private m_County As String = ""


        ''' <summary>
        ''' ASR goes through the same blank-to-Nothing cycle as the other string criteria. Any
        ''' non-blank text, even a single character, is sent.
        ''' </summary>
        <DataMember(Name:="ASR", EmitDefaultValue:=False)>
        Private m_ASR As String = ""


        <DataMember(Name:="ProducerCode", EmitDefaultValue:=False)>
        Private m_ProducerCode As String = ""

        ''' <summary>
        ''' The class does no format check on PhoneNumber, Zip or either FEIN. "555-1234" and
        ''' "5551234" are both sent exactly as set, so any normalizing has to happen before the
        ''' setter or on the receiving side.
        ''' </summary>
        <DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)>
        Private m_PhoneNumber As String = ""

        <DataMember(Name:="AgencyStatus", EmitDefaultValue:=False)>
        Private m_AgencyStatus As String = ""

        <DataMember(Name:="Email", EmitDefaultValue:=False)>
        Private m_Email As String = ""

        <DataMember(Name:="AgencyFEIN", EmitDefaultValue:=False)>
        Private m_AgencyFEIN As String = ""

        <DataMember(Name:="ProdFEIN", EmitDefaultValue:=False)>
        Private m_ProdFEIN As String = ""

        <DataMember(Name:="ProdName", EmitDefaultValue:=False)>
        Private m_ProdName As String = ""


        <DataMember(Name:="Zip", EmitDefaultValue:=False)>
        Private m_Zip As String = ""

        <DataMember(Name:="AgencyType", EmitDefaultValue:=False)>
        Private m_AgencyType As String = ""

        <DataMember(Name:="AgencyGroup", EmitDefaultValue:=False)>
        Private m_AgencyGroup As String = ""


        ''' <summary>
        ''' These three are Protected, so derived classes can set them directly. They still go
        ''' through the same blank-to-Nothing handling as the private members.
        ''' </summary>
        <DataMember(Name:="ExternalAgencyNum1", EmitDefaultValue:=False)>
        Protected m_ExternalAgencyNum1 As String = ""

        <DataMember(Name:="ExternalAgencyNum2", EmitDefaultValue:=False)>
        Protected m_ExternalAgencyNum2 As String = ""

        <DataMember(Name:="ExternalAgencyNum3", EmitDefaultValue:=False)>
        Protected m_ExternalAgencyNum3 As String = ""


#End Region


#Region " Properties "


        ''' <summary>
        ''' Any Integer is stored as given. Only exactly 0 is left off the wire, so a CompanyID of
        ''' -1 is sent as -1, while 0 is not sent at all.
        ''' </summary>
        Public Property CompanyID() As Integer
            Get
                Return m_CompanyID
            End Get
            Set(ByVal value As Integer)
                m_CompanyID = value
            End Set
        End Property

        Public Property StateID() As Integer
            Get
                Return m_StateID
            End Get
            Set(ByVal value As Integer)
                m_StateID = value
            End Set
        End Property

        Public Property LOBID() As Integer
            Get
                Return m_LOBID
            End Get
            Set(ByVal value As Integer)
                m_LOBID = value
            End Set
        End Property


        ''' <summary>
        ''' The setter stores the value without trimming. Only text made up entirely of whitespace
        ''' is dropped when sending, so " Smith " is sent with its spaces and "   " is not sent.
        ''' </summary>
        Public Property AgencyName() As String
            Get
                Return m_AgencyName
            End Get
            Set(ByVal value As String)
                m_AgencyName = value
            End Set
        End Property

        ''' <summary>
        ''' Setting Nothing is allowed for this and every other string property. Before any send,
        ''' the getter returns Nothing. After the object has been serialized, OnSerializedMethod has
        ''' replaced it, so the getter returns "".
        ''' </summary>
        Public Property AgencyCode() As String
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal value As String)
                m_AgencyCode = value
            End Set
        End Property
        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                m_City = value
            End Set
        End Property

        Public Property County() As String
            Get
                Return m_County
            End Get
            Set(ByVal value As String)
                m_County = value
            End Set
        End Property

        Public Property ASR() As String
            Get
                Return m_ASR
            End Get
            Set(ByVal value As String)
                m_ASR = value
            End Set
        End Property

        Public Property ProducerCode() As String
            Get
                Return m_ProducerCode
            End Get
            Set(ByVal value As String)
                m_ProducerCode = value
            End Set
        End Property

        Public Property PhoneNumber() As String
            Get
                Return m_PhoneNumber
            End Get
            Set(ByVal value As String)
                m_PhoneNumber = value
            End Set
        End Property

        ''' <summary>
        ''' AgencyStatus is free text here. No set of allowed values is enforced, so any non-blank
        ''' string goes to the receiver.
        ''' </summary>
        Public Property AgencyStatus() As String
            Get
                Return m_AgencyStatus
            End Get
            Set(ByVal value As String)
                m_AgencyStatus = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return m_Email
            End Get
            Set(ByVal value As String)
                m_Email = value
            End Set
        End Property

        Public Property AgencyFEIN() As String
            Get
                Return m_AgencyFEIN
            End Get
            Set(ByVal value As String)
                m_AgencyFEIN = value
            End Set
        End Property

        Public Property ProdFEIN() As String
            Get
                Return m_ProdFEIN
            End Get
            Set(ByVal value As String)
                m_ProdFEIN = value
            End Set
        End Property


        Public Property ProdName() As String
            Get
                Return m_ProdName
            End Get
            Set(ByVal value As String)
                m_ProdName = value
            End Set
        End Property

        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                m_Zip = value
            End Set
        End Property

        Public Property AgencyType() As String
            Get
                Return m_AgencyType
            End Get
            Set(ByVal value As String)
                m_AgencyType = value
            End Set
        End Property

        Public Property AgencyGroup() As String
            Get
                Return m_AgencyGroup
            End Get
            Set(ByVal value As String)
                m_AgencyGroup = value
            End Set
        End Property
        ''' <summary>
        ''' The backing field is Protected, but this public setter lets any caller set it too.
        ''' Values set either way get the same blank-to-Nothing handling.
        ''' </summary>
        Public Property ExternalAgencyNum1() As String
            Get
                Return m_ExternalAgencyNum1
            End Get
            Set(ByVal value As String)
                m_ExternalAgencyNum1 = value
            End Set
        End Property
        Public Property ExternalAgencyNum2() As String
            Get
                Return m_ExternalAgencyNum2
            End Get
            Set(ByVal value As String)
                m_ExternalAgencyNum2 = value
            End Set
        End Property
        Public Property ExternalAgencyNum3() As String
            Get
                Return m_ExternalAgencyNum3
            End Get
            Set(ByVal value As String)
                m_ExternalAgencyNum3 = value
            End Set
        End Property


#End Region


#Region " DataContract "

        ''' <summary>
        ''' Clears every blank criterion to Nothing so it is dropped from the message. Example:
        ''' AgencyName "  " and City "" both stay off the wire, while AgencyCode "A1" is sent as is.
        ''' A new string member added to this class needs a line here and in both hooks below.
        ''' Without that, blank values of it are sent and may read back as Nothing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' IsNullOrWhiteSpace is true for Nothing, for "" and for text of only spaces, tabs or
            ' line breaks, so all three are cleared. A member that is already Nothing is just set
            ' to Nothing again. The serializer calls this hook before it reads any member, which
            ' is why changing a field here changes what is written.
            If String.IsNullOrWhiteSpace(m_AgencyName) Then
                m_AgencyName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then
                m_AgencyCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_County) Then
                m_County = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ASR) Then
                m_ASR = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ProducerCode) Then
                m_ProducerCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PhoneNumber) Then
                m_PhoneNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyStatus) Then
                m_AgencyStatus = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Email) Then
                m_Email = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyFEIN) Then
                m_AgencyFEIN = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ProdFEIN) Then
                m_ProdFEIN = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ProdName) Then
                m_ProdName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Zip) Then
                m_Zip = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyType) Then
                m_AgencyType = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyGroup) Then
                m_AgencyGroup = Nothing
            End If

            ' The three Protected members are cleared here as well. A derived class that leaves
            ' them blank gets the same omission as the private criteria.
            If String.IsNullOrWhiteSpace(m_ExternalAgencyNum1) Then
                m_ExternalAgencyNum1 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ExternalAgencyNum2) Then
                m_ExternalAgencyNum2 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ExternalAgencyNum3) Then
                m_ExternalAgencyNum3 = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Restores each Nothing to String.Empty once writing ends, so the caller's object still
        ''' reads "". Whitespace-only input does not come back: "  " ends as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' The object is changed in place while it is written. Between the two hooks every
            ' blank string member holds Nothing. This hook runs only after writing completes, so
            ' an exception thrown part-way through would leave those members as Nothing.
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If

            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If

            If m_City Is Nothing Then
                m_City = String.Empty
            End If

            If m_County Is Nothing Then
                m_County = String.Empty
            End If

            If m_ASR Is Nothing Then
                m_ASR = String.Empty
            End If

            If m_ProducerCode Is Nothing Then
                m_ProducerCode = String.Empty
            End If

            If m_PhoneNumber Is Nothing Then
                m_PhoneNumber = String.Empty
            End If
            ' Restoring is based only on Nothing, not on what the caller first set. A member the
            ' caller set to Nothing on purpose also reads "" after a send.
            If m_AgencyStatus Is Nothing Then
                m_AgencyStatus = String.Empty
            End If
            If m_Email Is Nothing Then
                m_Email = String.Empty
            End If
            If m_AgencyFEIN Is Nothing Then
                m_AgencyFEIN = String.Empty
            End If
            If m_ProdFEIN Is Nothing Then
                m_ProdFEIN = String.Empty
            End If
            If m_ProdName Is Nothing Then
                m_ProdName = String.Empty
            End If

            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If

            If m_AgencyType Is Nothing Then
                m_AgencyType = String.Empty
            End If

            If m_AgencyGroup Is Nothing Then
                m_AgencyGroup = String.Empty
            End If
            ' The Protected members are restored here as well, so a derived class reads "" rather
            ' than Nothing after serializing, just as the public properties do.
            If m_ExternalAgencyNum1 Is Nothing Then
                m_ExternalAgencyNum1 = String.Empty
            End If

            If m_ExternalAgencyNum2 Is Nothing Then
                m_ExternalAgencyNum2 = String.Empty
            End If
            If m_ExternalAgencyNum3 Is Nothing Then
                m_ExternalAgencyNum3 = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Field initializers do not run during deserialization, so any criterion the sender left
        ''' out arrives as Nothing. Each becomes "" so receiving code can use the strings without a
        ''' Nothing check.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Only Nothing is replaced here. A sender that skipped the serializing step could send
            ' "  ", and that whitespace arrives and stays as sent. Receiving code that treats ""
            ' as "no criterion" should not assume every blank value is "".
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If

            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If

            If m_City Is Nothing Then
                m_City = String.Empty
            End If

            If m_County Is Nothing Then
                m_County = String.Empty
            End If

            If m_ASR Is Nothing Then
                m_ASR = String.Empty
            End If

            If m_ProducerCode Is Nothing Then
                m_ProducerCode = String.Empty
            End If

            If m_PhoneNumber Is Nothing Then
                m_PhoneNumber = String.Empty
            End If
            If m_AgencyStatus Is Nothing Then
                m_AgencyStatus = String.Empty
            End If
            If m_Email Is Nothing Then
                m_Email = String.Empty
            End If
            If m_AgencyFEIN Is Nothing Then
                m_AgencyFEIN = String.Empty
            End If
            If m_ProdFEIN Is Nothing Then
                m_ProdFEIN = String.Empty
            End If
            If m_ProdName Is Nothing Then
                m_ProdName = String.Empty
            End If

            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_AgencyType Is Nothing Then
                m_AgencyType = String.Empty
            End If

            If m_AgencyGroup Is Nothing Then
                m_AgencyGroup = String.Empty
            End If
            ' The external numbers are filled here too. A receiver can compare ExternalAgencyNum1
            ' through ExternalAgencyNum3 to "" without a Nothing check, whether or not the sender
            ' included them.
            If m_ExternalAgencyNum1 Is Nothing Then
                m_ExternalAgencyNum1 = String.Empty
            End If

            If m_ExternalAgencyNum2 Is Nothing Then
                m_ExternalAgencyNum2 = String.Empty
            End If
            If m_ExternalAgencyNum3 Is Nothing Then
                m_ExternalAgencyNum3 = String.Empty
            End If

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' KnownType lets the serializer read the AgencySetup items held in the collection.
    ''' </summary>
    <DataContract(), KnownType(GetType(AgencySetup))>
    Public Class ResponseData : Inherits Messages.ResponseDataBase

        ' get agency info from name & code criteria


#Region " Data Members "

        ''' <summary>
        ''' The wire name is "LoadSelectedAgency", not the field name. Renaming the field is
        ''' harmless, but changing Name breaks clients. Deserialization skips the New initializer,
        ''' so a sender that set Nothing gives Nothing here. An empty collection is still written.
        ''' </summary>
        <DataMember(Name:="LoadSelectedAgency", EmitDefaultValue:=False)>
        Private m_LoadSelectedAgency As New InsCollection(Of AgencySetup)

#End Region


#Region " Properties "
        ''' <summary>
        ''' The getter returns whatever is stored. That includes Nothing when a received message
        ''' carried no collection, or when a caller assigned Nothing. Check for Nothing before
        ''' iterating a collection taken from a deserialized response.
        ''' </summary>
        Public Property LoadSelectedAgency() As InsCollection(Of AgencySetup)
            Get
                Return m_LoadSelectedAgency
            End Get
            Set(ByVal Value As InsCollection(Of AgencySetup))
                ' The setter accepts Nothing. With EmitDefaultValue False, a Nothing collection is
                ' left out of the message entirely, and the receiver then reads Nothing.
                m_LoadSelectedAgency = Value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' The wrapper name must match on both sides of the call.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSelectedAgency.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Request adds no members of its own. Its body shape comes from RequestBase(Of
        ''' RequestData), and its identity on the wire comes from the wrapper name above.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' "LoadSelectedAgency.Response" pairs with the "LoadSelectedAgency.Request" wrapper. Like the
    ''' request, it must match on both sides of the call, or the message body is not recognized.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSelectedAgency.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' The constructor only forwards to the base constructor. The ResponseData body and its
        ''' collection come from ResponseBase(Of ResponseData) and the field initializer shown
        ''' above.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
