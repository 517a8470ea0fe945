' Defines the messages for fetching a policy's print distribution: the caller puts a policy id in
' RequestData and wraps it in Request, and the reply's ResponseData carries one
' PolicyPrintDistribution. Only the private fields marked DataMember go on the wire, and the
' properties just expose them.
Imports Diamond.Common.Objects.Printing

Namespace PrintingService.GetPolicyPrintDistribution

    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue False means a PolicyId of 0 is not written, and the receiver reads 0
        ''' again, so a real id must be set before sending.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' This field is serialized under the name PrintDistribution. When it is Nothing it is
        ''' omitted, and the caller gets Nothing back.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PrintDistribution", EmitDefaultValue:=False)> _
        Private m_PolicyPrintDistribution As PolicyPrintDistribution

        Public Property PrintDistribution As PolicyPrintDistribution
            Get
                Return m_PolicyPrintDistribution
            End Get
            Set(ByVal Value As PolicyPrintDistribution)
                m_PolicyPrintDistribution = Value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetPolicyPrintDistribution.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetPolicyPrintDistribution.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
