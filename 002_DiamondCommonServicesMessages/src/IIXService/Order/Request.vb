Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ThirdParty.IIX

Namespace IIXService.Order
    ''' <summary>
    ''' Carries a single MVR request packet, and only the marked private field takes part in
    ''' serialization.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Instance Fields "
        ''' <summary>
        ''' The MVR request packet is omitted when Nothing and then arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="MVR", EmitDefaultValue:=False)>
        Private m_MVR As MVR.RequestPacket
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Getter and setter pass the field through unchanged, with no check for Nothing.
        ''' </summary>
        Public Property MVR() As MVR.RequestPacket
            Get
                Return m_MVR
            End Get
            Set(ByVal value As MVR.RequestPacket)
                m_MVR = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Wrapper name Order.Request identifies this message body, and the service contract and
    ''' clients must agree on it.
    ''' </summary>
    <MessageContract(WrapperName:="Order.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
