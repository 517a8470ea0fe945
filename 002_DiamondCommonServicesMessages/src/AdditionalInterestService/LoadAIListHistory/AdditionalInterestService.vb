' Defines the WCF message and data contracts for six additional-interest operations, named
' LoadAIListHistory, SaveAIListHistory, SaveAIList, LoadForId, LookupLoad and ValidSearchData. In
' each namespace, a Request and a Response message contract wrap RequestData and ResponseData
' payloads that inherit from shared base classes. Each wrapper name is the operation name followed
' by ".Request" or ".Response". Most Integer and Boolean members use EmitDefaultValue:=False, so
' zero and False are left off the wire and are read back as the type default. Before writing, the
' two search request types drop whitespace-only strings, and after reading they turn any absent
' string into an empty string.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace AdditionalInterestService.LoadAIListHistory

    ''' <summary>
    ''' KnownType registers AdditionalInterestListHistory with the data contract serializer for this
    ''' contract, so the items held in the collection below can be written and read.
    ''' </summary>
    <KnownType(GetType(AdditionalInterestListHistory))>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "

        ''' <summary>
        ''' The Name argument fixes the element name, so renaming the field does not change the
        ''' message. With EmitDefaultValue:=False the element is left out only when the field is
        ''' Nothing; an empty collection is still written.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestListHistories", EmitDefaultValue:=False)>
        Private m_AdditionalInterestListHistories As InsCollection(Of AdditionalInterestListHistory)

#End Region

        Public Sub New()
            MyBase.New()
            ' Creating the collection here lets a caller add items straight away. The data
            ' contract serializer does not run constructors, so on a received object the field
            ' holds only what was deserialized.
            m_AdditionalInterestListHistories = New InsCollection(Of AdditionalInterestListHistory)
        End Sub

        ''' <summary>
        ''' Read-only, so callers fill the existing collection rather than replacing it.
        ''' </summary>
        Public ReadOnly Property AdditionalInterestListHistories() As InsCollection(Of AdditionalInterestListHistory)
            Get
                Return m_AdditionalInterestListHistories
            End Get
        End Property

    End Class

    ''' <summary>
    ''' WrapperName sets the name of the SOAP body wrapper element, so it has to match what the
    ''' service and its clients use for this operation.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAIListHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadAIListHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace AdditionalInterestService.SaveAIListHistory

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "

        ''' <summary>
        ''' A Nothing history is left out of the message because EmitDefaultValue is False.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestListHistory", EmitDefaultValue:=False)>
        Private m_AdditionalInterestListHistory As AdditionalInterestListHistory

#End Region

        Public Sub New()
            MyBase.New()
            ' Starts with an empty history object so callers can set its members without creating
            ' one first. The setter can still replace it, including with Nothing.
            m_AdditionalInterestListHistory = New AdditionalInterestListHistory()
        End Sub

        Public Property AdditionalInterestListHistory() As AdditionalInterestListHistory
            Get
                Return m_AdditionalInterestListHistory
            End Get
            Set
                m_AdditionalInterestListHistory = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "

        ''' <summary>
        ''' Success is written only when True, and an absent element reads back as False, so the
        ''' receiver sees an explicit False and a missing value the same way.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveAIListHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="SaveAIListHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace AdditionalInterestService.SaveAIList

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' This field sits outside the Private Members region but is still a data member. No
        ''' constructor creates it, so it stays Nothing until set, and while Nothing it is left out
        ''' of the message.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestList", EmitDefaultValue:=False)>
        Private m_AdditionalInterestList As AdditionalInterestList

#Region " Private Members "

        ''' <summary>
        ''' A PolicyId or PolicyImageNum of 0 is not sent, and the receiver reads 0 either way.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' The True initializer applies only to objects created with New, because the data contract
        ''' serializer skips constructors and field initializers. EmitDefaultValue:=True means the
        ''' value is always written, so an explicit False reaches the receiver instead of depending
        ''' on the initializer.
        ''' </summary>
        <DataMember(Name:="SaveAIList", EmitDefaultValue:=True)>
        Private m_SaveAIList As Boolean = True

        ''' <summary>
        ''' The initializer of 0 equals the Integer default, so an AgencyId of 0 and an unset
        ''' AgencyId both leave the element out.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer = 0

#End Region

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property AdditionalInterestList() As AdditionalInterestList
            Get
                Return m_AdditionalInterestList
            End Get
            Set(value As AdditionalInterestList)
                m_AdditionalInterestList = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set
                m_PolicyId = Value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set
                m_PolicyImageNum = Value
            End Set
        End Property

        Public Property SaveAIList() As Boolean
            Get
                Return m_SaveAIList
            End Get
            Set
                m_SaveAIList = Value
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set
                m_AgencyId = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The response can carry a list back to the caller, and a Nothing list is left out of the
        ''' message.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestList", EmitDefaultValue:=False)>
        Private m_AdditionalInterestList As AdditionalInterestList

#Region " Private Members "

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property AdditionalInterestList() As AdditionalInterestList
            Get
                Return m_AdditionalInterestList
            End Get
            Set(value As AdditionalInterestList)
                m_AdditionalInterestList = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveAIList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="SaveAIList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace

Namespace AdditionalInterestService.LoadForId

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is left out and reads back as 0.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)>
        Private m_AdditionalInterestListId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property AdditionalInterestListId() As Integer
            Get
                Return m_AdditionalInterestListId
            End Get
            Set(value As Integer)
                m_AdditionalInterestListId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="AdditionalInterestList", EmitDefaultValue:=False)>
        Private m_AdditionalInterestList As AdditionalInterestList

        Public Property AdditionalInterestList() As AdditionalInterestList
            Get
                Return m_AdditionalInterestList
            End Get
            Set(value As AdditionalInterestList)
                m_AdditionalInterestList = value
            End Set
        End Property

        Public Sub New()
            MyBase.New
            ' Gives callers an empty list instead of Nothing on a newly built response. A
            ' deserialized response holds Nothing if the sender's list was Nothing, because this
            ' constructor does not run then.
            m_AdditionalInterestList = New AdditionalInterestList
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadForId.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadForId.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace AdditionalInterestService.LookupLoad

    ''' <summary>
    ''' The class carries both Serializable and DataContract; the data contract serializer follows
    ''' DataContract and DataMember to decide which members are written.
    ''' </summary>
    <Serializable()>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)>
        Private m_AdditionalInterestListId As Integer

        <DataMember(Name:="AdditionalInterestGroupTypeId", EmitDefaultValue:=False)>
        Private m_AdditionalInterestGroupTypeId As Integer

        ''' <summary>
        ''' Name, City, Zip and BusinessPhone are normalized by the serialization callbacks at the
        ''' end of the class.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Private m_Name As String

        <DataMember(Name:="City", EmitDefaultValue:=False)>
        Private m_City As String

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer

        <DataMember(Name:="Zip", EmitDefaultValue:=False)>
        Private m_Zip As String

        <DataMember(Name:="BusinessPhone", EmitDefaultValue:=False)>
        Private m_BusinessPhone As String

        ''' <summary>
        ''' Always written, whether True or False, because EmitDefaultValue is True. The False
        ''' initializer matches the Boolean default, so a received object without this element still
        ''' reads False.
        ''' </summary>
        <DataMember(Name:="ReturnSingleEntry", EmitDefaultValue:=True)>
        Private m_ReturnSingleEntry As Boolean = False

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set
                m_PolicyId = Value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set
                m_PolicyImageNum = Value
            End Set
        End Property

        Public Property AdditionalInterestListId() As Integer
            Get
                Return m_AdditionalInterestListId
            End Get
            Set
                m_AdditionalInterestListId = Value
            End Set
        End Property

        Public Property AdditionalInterestGroupTypeId() As Integer
            Get
                Return m_AdditionalInterestGroupTypeId
            End Get
            Set
                m_AdditionalInterestGroupTypeId = Value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set
                m_Name = Value
            End Set
        End Property

        Public Property City() As String
            Get
                Return m_City
            End Get
            Set
                m_City = Value
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set
                m_StateId = Value
            End Set
        End Property

        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set
                m_Zip = Value
            End Set
        End Property

        Public Property BusinessPhone() As String
            Get
                Return m_BusinessPhone
            End Get
            Set
                m_BusinessPhone = Value
            End Set
        End Property

        Public Property ReturnSingleEntry() As Boolean
            Get
                Return m_ReturnSingleEntry
            End Get
            Set
                m_ReturnSingleEntry = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before writing. Blank or whitespace-only criteria become Nothing so that
        ''' EmitDefaultValue:=False drops them; for example, City = "   " sends no City element,
        ''' while City = "X" is sent unchanged.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
            If String.IsNullOrWhiteSpace(m_BusinessPhone) Then m_BusinessPhone = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and sets the cleared fields to empty strings, so the sender's object
        ''' ends with "" rather than Nothing. The original whitespace, such as "  ", is not
        ''' restored, and fields that were Nothing before serializing also become "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_BusinessPhone Is Nothing Then m_BusinessPhone = String.Empty
        End Sub

        ''' <summary>
        ''' On the receiving side, omitted criteria arrive as Nothing; this turns them into empty
        ''' strings, so the properties return "" for an unused criterion.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_BusinessPhone Is Nothing Then m_BusinessPhone = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' KnownType registers AdditionalInterestList with the serializer for the items of the
    ''' collection below.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(AdditionalInterestList))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="AdditionalInterestLists", EmitDefaultValue:=False)>
        Private m_AdditionalInterestLists As InsCollection(Of AdditionalInterestList)

        Public Sub New()
            MyBase.New()
            ' Created here so callers can add lists directly; a deserialized object gets the
            ' collection only from the message.
            m_AdditionalInterestLists = New InsCollection(Of AdditionalInterestList)
        End Sub

        Public ReadOnly Property AdditionalInterestLists() As InsCollection(Of AdditionalInterestList)
            Get
                Return m_AdditionalInterestLists
            End Get
        End Property

    End Class

    <MessageContract(WrapperName:="LookupLoad.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="LookupLoad.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace AdditionalInterestService.ValidSearchData

    ''' <summary>
    ''' Holds the same search criteria as the LookupLoad request plus AgencyId, without
    ''' AdditionalInterestListId or ReturnSingleEntry. The four strings get the same whitespace
    ''' handling.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="AdditionalInterestGroupTypeId", EmitDefaultValue:=False)>
        Private m_AdditionalInterestGroupTypeId As Integer

        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Private m_Name As String

        <DataMember(Name:="City", EmitDefaultValue:=False)>
        Private m_City As String

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer

        <DataMember(Name:="Zip", EmitDefaultValue:=False)>
        Private m_Zip As String

        <DataMember(Name:="BusinessPhone", EmitDefaultValue:=False)>
        Private m_BusinessPhone As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set
                m_PolicyImageNum = Value
            End Set
        End Property

        Public Property AdditionalInterestGroupTypeId() As Integer
            Get
                Return m_AdditionalInterestGroupTypeId
            End Get
            Set
                m_AdditionalInterestGroupTypeId = Value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set
                m_Name = Value
            End Set
        End Property

        Public Property City() As String
            Get
                Return m_City
            End Get
            Set
                m_City = Value
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set
                m_StateId = Value
            End Set
        End Property

        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set
                m_Zip = Value
            End Set
        End Property

        Public Property BusinessPhone() As String
            Get
                Return m_BusinessPhone
            End Get
            Set
                m_BusinessPhone = Value
            End Set
        End Property

        ''' <summary>
        ''' Same rule as in LookupLoad: whitespace-only strings are not sent, and after writing they
        ''' are set to "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
            If String.IsNullOrWhiteSpace(m_BusinessPhone) Then m_BusinessPhone = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_BusinessPhone Is Nothing Then m_BusinessPhone = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_BusinessPhone Is Nothing Then m_BusinessPhone = String.Empty
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Left out only when Nothing. The property is read-only and the constructor fills the
        ''' field, so a response built with New always carries a validation object.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Private m_DiamondValidation As DiamondValidation
        <DataMember(Name:="Valid", EmitDefaultValue:=False)>
        Private m_Valid As Boolean

        ''' <summary>
        ''' There is no explicit MyBase.New, but Visual Basic calls the base class's parameterless
        ''' constructor implicitly before these assignments.
        ''' </summary>
        Public Sub New()
            m_DiamondValidation = New DiamondValidation
            ' New Boolean yields False, the same value the field would have if left unset.
            m_Valid = New Boolean
        End Sub

        Public ReadOnly Property DiamondValidation() As DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
        End Property

        Public Property Valid() As Boolean
            Get
                Return m_Valid
            End Get
            Set(value As Boolean)
                m_Valid = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ValidSearchData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ValidSearchData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
