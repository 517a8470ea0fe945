' Sends a policy Image with a list of VIN strings and gets an Image back, both wrapped through
' RequestBase and ResponseBase under the OrderAutoCheckVHR wrapper names. Neither data class
' creates its members, so Image and VinList read as Nothing until set, and a Nothing member is
' left out of the message because EmitDefaultValue is False.
Imports System.Collections.Generic
Imports Diamond.Common.Objects.Policy

Namespace ThirdPartyService.OrderAutoCheckVHR

    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        <System.Runtime.Serialization.DataMember(Name:="Image", EmitDefaultValue:=False)> _
        Private m_Image As Image

        ''' <summary>
        ''' An empty list is not Nothing, so it is still serialized as an empty element; only a
        ''' Nothing list is omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="VinList", EmitDefaultValue:=False)> _
        Private m_VinList As List(Of String)

#End Region 'Data Members

#Region " Public Properties "

        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Image)
                m_Image = value
            End Set
        End Property

        Public Property VinList As List(Of String)
            Get
                Return m_VinList
            End Get
            Set(ByVal value As List(Of String))
                m_VinList = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' After deserialization this is a new instance, not the object passed in the request, so
        ''' results are read from here rather than from the request's Image.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Image", EmitDefaultValue:=False)> _
        Private m_Image As Image

#End Region 'Data Members

#Region " Public Properties "

        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Image)
                m_Image = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="OrderAutoCheckVHR.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="OrderAutoCheckVHR.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
