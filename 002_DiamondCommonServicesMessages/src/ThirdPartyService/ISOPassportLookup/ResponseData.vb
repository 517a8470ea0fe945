' Response payload carrying the ISOPassportLocationAddress found by the lookup, if any.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ThirdPartyService.ISOPassportLookup

    ''' <summary>
    ''' KnownType registers ISOPassportLocationAddress with the serializer so instances of it can be
    ''' read and written here.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(ISOPassportLocationAddress))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "

        <DataMember(Name:="LocationInfo", EmitDefaultValue:=False)>
        Private m_LocationInfo As ISOPassportLocationAddress

#End Region

#Region " Properties "

        ''' <summary>
        ''' There is no lazy creation here: LocationInfo is Nothing when the message had none.
        ''' </summary>
        Public Property LocationInfo() As ISOPassportLocationAddress
            Get
                Return m_LocationInfo
            End Get
            Set(ByVal inValue As ISOPassportLocationAddress)
                m_LocationInfo = inValue
            End Set
        End Property

#End Region


    End Class



End Namespace
