' Defines the request and response messages for the SaveRate operation on a policy Image. The
' request adds a list of IdValue entries, an updated PackagePart and an integer validation screen
' type. The response returns the Image with separate SaveSuccessful and RateSuccessful flags, so a
' caller can tell which of the two steps reported success. Request and Response wrap these data
' contracts through the generic base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.SaveRate

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Private Data"

        ''' <summary>
        ''' Omitted when Nothing, as are the other reference members here.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Diamond.Common.Objects.Policy.Image

        ''' <summary>
        ''' A Nothing list is omitted; an empty list is written and arrives empty.
        ''' </summary>
        <DataMember(Name:="PackagePartNumsToSave", EmitDefaultValue:=False)>
        Private m_PackagePartNumsToSave As List(Of Diamond.Common.Objects.IdValue)

        <DataMember(Name:="UpdatedPackagePart", EmitDefaultValue:=False)>
        Private m_UpdatedPackagePart As PackagePart

        ''' <summary>
        ''' A ValidationScreenType of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ValidationScreenType", EmitDefaultValue:=False)>
        Private m_ValidationScreenType As Integer

#End Region

#Region "Properties"

		Public Property Image() As Diamond.Common.Objects.Policy.Image
			Get
				Return m_Image
			End Get
			Set(ByVal value As Diamond.Common.Objects.Policy.Image)
				m_Image = value
			End Set
		End Property

		Public Property PackagePartNumsToSave() As List(Of Diamond.Common.Objects.IdValue)
			Get
				' Lazily creates the list, so reading the property on a deserialized request that
				' lacked the element yields an empty list instead of Nothing. The serializer reads
				' the field itself, so simply reading this property before sending causes an empty
				' list to be written.
				If m_PackagePartNumsToSave Is Nothing Then m_PackagePartNumsToSave = New List(Of Diamond.Common.Objects.IdValue)
				Return m_PackagePartNumsToSave
			End Get
			Set(ByVal value As List(Of Diamond.Common.Objects.IdValue))
				m_PackagePartNumsToSave = value
			End Set
		End Property

		Public Property UpdatedPackagePart() As PackagePart
			Get
				Return m_UpdatedPackagePart
			End Get
			Set(ByVal value As PackagePart)
				m_UpdatedPackagePart = value
			End Set
		End Property

        Public Property ValidationScreenType() As Integer
            Get
                Return m_ValidationScreenType
            End Get
            Set(ByVal value As Integer)
                m_ValidationScreenType = value
            End Set
        End Property

#End Region

	End Class


	<DataContract()>
	Public Class ResponseData
        Inherits ResponseDataBase

#Region "Private Data"

        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Diamond.Common.Objects.Policy.Image

        ''' <summary>
        ''' Each flag is written only when True, so a reader sees False both for a reported failure
        ''' and for a missing element.
        ''' </summary>
        <DataMember(Name:="SaveSuccessful", EmitDefaultValue:=False)>
        Private m_SaveSuccessful As Boolean

        <DataMember(Name:="RateSuccessful", EmitDefaultValue:=False)>
        Private m_RateSuccessful As Boolean

#End Region

#Region "Properties"

        Public Property Image() As Diamond.Common.Objects.Policy.Image
            Get
                Return Me.m_Image
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                Me.m_Image = value
            End Set
        End Property

        Public Property SaveSuccessful() As Boolean
            Get
                Return m_SaveSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_SaveSuccessful = value
            End Set
        End Property

        Public Property RateSuccessful() As Boolean
            Get
                Return m_RateSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_RateSuccessful = value
            End Set
        End Property

#End Region

	End Class

    ''' <summary>
    ''' The wrapper names fix the SOAP element names for this operation's two messages.
    ''' </summary>
    <MessageContract(WrapperName:="SaveRate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveRate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
