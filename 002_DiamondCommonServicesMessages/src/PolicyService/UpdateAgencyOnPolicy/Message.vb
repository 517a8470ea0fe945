' Carries an Image and a NewAgencyId to the UpdateAgencyOnPolicy call, and brings back a Success
' flag and an Image in ResponseData. Request wraps the request data through the generic
' RequestBase under the given wrapper name. All values are private fields tagged as data members,
' so the serializer reads them directly and the properties only pass them through.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.UpdateAgencyOnPolicy

#Region " Message Data "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        ''' <summary>
        ''' The whole Image object travels in the request. When it is Nothing, it is left out of the
        ''' message.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Image

        ''' <summary>
        ''' An id of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="NewAgencyId", EmitDefaultValue:=False)>
        Private m_NewAgencyId As Integer

#End Region

#Region " Properties "

        Public Property Image() As Image
            Get
                Return Me.m_Image
            End Get

            Set(ByVal value As Image)
                ' Stores the reference as given, without copying the object, so later changes by
                ' the caller show in what gets serialized.
                Me.m_Image = value
            End Set
        End Property

        Public Property NewAgencyId() As Integer
            Get
                Return Me.m_NewAgencyId
            End Get

            Set(ByVal value As Integer)
                Me.m_NewAgencyId = value
            End Set
        End Property

#End Region

#Region " Data Serialization "

        ''' -----------------------------------------------------------------------------
        ''' <exclude/>
        ''' <param name="context">StreamingContext (Not Used in Code)</param>
        ''' -----------------------------------------------------------------------------
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'DO NOT ADD CODE
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <exclude/>
        ''' <param name="context">StreamingContext (Not Used in Code)</param>
        ''' -----------------------------------------------------------------------------
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'DO NOT ADD CODE
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <exclude/>
        ''' <param name="context">StreamingContext (Not Used in Code)</param>
        ''' -----------------------------------------------------------------------------
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'DO NOT ADD CODE
        End Sub

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        ''' <summary>
        ''' False is the default and is not written. A receiver therefore sees False both when the
        ''' service sends False and when it sends nothing.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' Omitted when Nothing, so the caller must check for Nothing before using the returned
        ''' Image.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Image

#End Region

#Region " Properties "

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get

            Set(ByVal Value As Boolean)
                Me.m_Success = Value
            End Set
        End Property

        Public Property Image() As Image
            Get
                Return Me.m_Image
            End Get

            Set(ByVal value As Image)
                Me.m_Image = value
            End Set
        End Property

#End Region

    End Class

#End Region

#Region " Request / Response "

    ''' <summary>
    ''' Wraps RequestData through RequestBase. The wrapper name is the element name the message uses
    ''' on the wire.
    ''' </summary>
    <MessageContract(WrapperName:="UpdateAgencyOnPolicy.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

#End Region

End Namespace
