Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace AdministrationService.SaveBranch

    ''' <summary>
    ''' DataContract makes members opt-in, so the serializer reads and writes only the private field
    ''' below and not the property.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A branch of Nothing is left out of the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="BranchRecord", EmitDefaultValue:=False)>
        Private m_BranchRecord As Common.Objects.Administration.Branch
        ''' <summary>
        ''' Get and Set pass straight through with no checks, so the message carries the last value
        ''' assigned.
        ''' </summary>
        Public Property BranchRecord As Common.Objects.Administration.Branch
            Get
                Return m_BranchRecord
            End Get
            Set(value As Common.Objects.Administration.Branch)
                m_BranchRecord = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType lets the serializer resolve a Branch instance wherever one appears in this
    ''' response's graph under a more general declared type.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(),
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Administration.Branch))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Starts False and False is never written. An absent element therefore reads back as
        ''' False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False
        ''' <summary>
        ''' A receiver cannot tell an explicit False from a missing element, so False alone does not
        ''' show that the response carried a result.
        ''' </summary>
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper text SaveBranch.Request names the body wrapper and must match on client and
    ''' service.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveBranch.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveBranch.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
