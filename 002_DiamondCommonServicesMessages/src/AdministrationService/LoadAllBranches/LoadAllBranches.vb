' Defines the WCF messages for loading branches. The request can narrow the result by branch id
' and company id, and the response returns a collection of Branch records, which is registered as
' a known type. Request and Response wrap these data classes through the generic base types under
' LoadAllBranches wrapper names.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadAllBranches

    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Zero is the initial value, and it is left out of the message and read back as 0. The
        ''' same applies to CompanyID below, so the service cannot tell 0 apart from unset.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="BranchID", EmitDefaultValue:=False)>
        Private m_BranchID As System.Int32 = 0
        Public Property BranchID() As System.Int32
            Get
                Return m_BranchID
            End Get
            Set(value As System.Int32)
                m_BranchID = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="CompanyID", EmitDefaultValue:=False)>
        Private m_CompanyID As System.Int32 = 0
        Public Property CompanyID() As System.Int32
            Get
                Return m_CompanyID
            End Get
            Set(value As System.Int32)
                m_CompanyID = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute(),
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Administration.Branch))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The initializer gives a new response an empty list, but DataContractSerializer does not
        ''' run field initializers when it reads a message. If the member was omitted, the property
        ''' returns Nothing on the receiving side.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="AllBranchesRecord", EmitDefaultValue:=False)>
        Private m_AllBranchesRecord As New InsCollection(Of Common.Objects.Administration.Branch)
        Public Property AllBranchesRecord As InsCollection(Of Common.Objects.Administration.Branch)
            Get
                Return m_AllBranchesRecord
            End Get
            Set(value As InsCollection(Of Common.Objects.Administration.Branch))
                m_AllBranchesRecord = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadAllBranches.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadAllBranches.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
