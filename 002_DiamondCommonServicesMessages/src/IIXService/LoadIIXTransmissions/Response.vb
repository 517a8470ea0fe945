' Defines the reply that loads IIX transmissions: ResponseData adds a collection of Transmission
' items to ResponseDataBase, and Response sends it under LoadIIXTransmissions.Response. KnownType
' lets the serializer recognize the Transmission items.
Imports Diamond.Common.Objects.ThirdParty.IIX
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace IIXService.LoadIIXTransmissions
    <DataContract()>
    <KnownType(GetType(Transmission))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Instance Fields "

        ''' <summary>
        ''' With no initializer, the collection is Nothing until it is set, and a Nothing collection
        ''' is left out of the message.
        ''' </summary>
        <DataMember(Name:="IIXTransmissions", EmitDefaultValue:=False)>
        Private m_IIXTransmissions As Objects.InsCollection(Of Transmission)

#End Region

#Region " Public Properties "
        Public Property IIXTransmissions() As Objects.InsCollection(Of Transmission)
            Get
                Return m_IIXTransmissions
            End Get
            Set(value As Objects.InsCollection(Of Transmission))
                m_IIXTransmissions = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="LoadIIXTransmissions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
