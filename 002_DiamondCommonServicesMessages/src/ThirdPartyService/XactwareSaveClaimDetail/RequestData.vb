Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.XactwareSaveClaimDetail

    ''' <summary>
    ''' Request to save claim detail.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(XactwareClaimDetail))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Elements "

        ''' <summary>
        ''' The element is named XactwareClaimDetail on the wire whatever the field is called, and
        ''' it is left out while the field is Nothing.
        ''' </summary>
        <DataMember(Name:="XactwareClaimDetail", EmitDefaultValue:=False)>
        Private m_XactwareClaimDetail As XactwareClaimDetail

#End Region

#Region " Data Element Accessors "

        ''' <summary>
        ''' Never returns Nothing. The first read creates an empty detail, after which it is always
        ''' serialized.
        ''' </summary>
        Public Property XactwareClaimDetail() As XactwareClaimDetail
            Get
                ' Only the field shows whether a detail was supplied. Reading the property always
                ' yields one.
                If m_XactwareClaimDetail Is Nothing Then m_XactwareClaimDetail = New XactwareClaimDetail()
                Return m_XactwareClaimDetail
            End Get
            Set(ByVal value As XactwareClaimDetail)
                ' Assigning Nothing drops the element from the message, unless the getter is read
                ' again before sending.
                m_XactwareClaimDetail = value
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Empty hook that the serializer calls before writing this request.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        ''' <summary>
        ''' Left empty, so a request received without the element keeps Nothing in the field until
        ''' the getter is read.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class

End Namespace
