Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace UtilityService.AgencyTaxCodeSCLookup

    ''' <summary>
    ''' Carries the inputs for an agency tax code lookup. Every member has EmitDefaultValue off, so
    ''' an Integer left at 0 or a reference left Nothing is dropped from the message, and the
    ''' receiver sees the type default.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="LobCategoryId", EmitDefaultValue:=False)> _
        Private m_LobCategoryId As Integer
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Integer
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer
        ''' <summary>
        ''' The three serialization callbacks below normalise this string, so a blank value is never
        ''' sent, and the field is never Nothing once a serialization pass ends.
        ''' </summary>
        <DataMember(Name:="StateAbbreviation", EmitDefaultValue:=False)> _
        Private m_StateAbbreviation As String
        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Private m_Address As Address

        Public Property LobCategoryId() As Integer
            Get
                Return m_LobCategoryId
            End Get
            Set(value As Integer)
                m_LobCategoryId = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property StateAbbreviation() As String
            Get
                Return m_StateAbbreviation
            End Get
            Set(value As String)
                m_StateAbbreviation = value
            End Set
        End Property

        Public Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(value As Address)
                m_Address = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before writing. A value that is Nothing, empty or only whitespace becomes
        ''' Nothing, so EmitDefaultValue drops it; for example "  " is not sent at all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_StateAbbreviation) Then m_StateAbbreviation = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back where the pre-write step left Nothing, so
        ''' the sender's object reads as empty rather than Nothing. A value that was "  " comes back
        ''' as String.Empty, not as the original spaces.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_StateAbbreviation Is Nothing Then m_StateAbbreviation = String.Empty
        End Sub

        ''' <summary>
        ''' On the receiving side a missing element leaves the field Nothing, and this turns it into
        ''' String.Empty, so readers of StateAbbreviation can call string members without a null
        ''' check.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_StateAbbreviation Is Nothing Then m_StateAbbreviation = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Only Address comes back; when it is Nothing the element is omitted and the caller gets
    ''' Nothing.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Private m_Address As Address
        Public Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(value As Address)
                m_Address = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Binds the generic request base to this operation's RequestData and gives the message body
    ''' the wrapper name used on the wire, so renaming it changes the contract.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="AgencyTaxCodeSCLookup.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Response counterpart; its wrapper name is part of the contract in the same way.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="AgencyTaxCodeSCLookup.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
