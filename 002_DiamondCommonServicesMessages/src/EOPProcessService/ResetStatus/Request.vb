' Defines the ResetStatus request: RequestData adds a single RunningFlag to RequestDataBase, and
' Request wraps it under the ResetStatus.Request message contract.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace EOPProcessService.ResetStatus
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Instance Fields "
        ''' <summary>
        ''' A False flag is not written, so the receiver cannot tell False from a missing value;
        ''' both read as False.
        ''' </summary>
        <DataMember(Name:="RunningFlag", EmitDefaultValue:=False)>
        Private m_RunningFlag As Boolean
#End Region

#Region " Public Properties "
        Public Property RunningFlag() As Boolean
            Get
                Return m_RunningFlag
            End Get
            Set(ByVal value As Boolean)
                m_RunningFlag = value
            End Set
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="ResetStatus.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
