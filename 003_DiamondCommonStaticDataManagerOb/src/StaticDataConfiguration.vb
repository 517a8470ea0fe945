' Carries a static data configuration level with one of two image shapes: an editable Image, or a
' ReadOnlyImage plus string-keyed ParentAndFieldValue entries. Each populated constructor fills
' one shape. GetReadOnlyImage turns whichever image is present into a ReadOnlyImage and prefers
' Image when both are set.
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Persistence

Public Class StaticDataConfiguration
	Protected m_Image As Image
	Protected m_StaticDataConfigurationLevelId As StaticDataConfigurationLevel
	Protected m_ReadOnlyImage As ReadOnlyImage
	''' <summary>
	''' The setter stores the dictionary reference as passed, so later changes the caller makes to
	''' it are visible here.
	''' </summary>
	Protected m_FieldAliasObjectParentAndFieldValues As Dictionary(Of String, ParentAndFieldValue)

#Region "	Constructors"
	Public Sub New()

	End Sub

	Public Sub New(ByVal image As Image, ByVal staticDataConfigurationLevelId As Enums.StaticDataConfigurationLevel)
		Me.Image = image
		Me.StaticDataConfigurationLevelId = staticDataConfigurationLevelId
	End Sub

	''' <summary>
	''' Leaves Image as Nothing, so GetReadOnlyImage returns this ReadOnlyImage unless Image is
	''' assigned later.
	''' </summary>
	Public Sub New(ByVal readOnlyImage As ReadOnlyImage, ByVal fieldAliasObjectParentAndFieldValues As Dictionary(Of String, ParentAndFieldValue), ByVal staticDataConfigurationLevelId As Enums.StaticDataConfigurationLevel)
		Me.ReadOnlyImage = readOnlyImage
		Me.FieldAliasObjectParentAndFieldValues = fieldAliasObjectParentAndFieldValues
		Me.StaticDataConfigurationLevelId = staticDataConfigurationLevelId
	End Sub
#End Region

#Region "	Public Properties"
	Public Property Image() As Image
		Get
			Return m_Image
		End Get
		Set(ByVal value As Image)
			m_Image = value
		End Set
	End Property

	Public Property StaticDataConfigurationLevelId() As StaticDataConfigurationLevel
		Get
			Return m_StaticDataConfigurationLevelId
		End Get
		Set(ByVal value As StaticDataConfigurationLevel)
			m_StaticDataConfigurationLevelId = value
		End Set
	End Property

	Public Property ReadOnlyImage() As ReadOnlyImage
		Get
			Return m_ReadOnlyImage
		End Get
		Set(ByVal value As ReadOnlyImage)
			m_ReadOnlyImage = value
		End Set
	End Property

	Public Property FieldAliasObjectParentAndFieldValues() As Dictionary(Of String, ParentAndFieldValue)
		Get
			Return m_FieldAliasObjectParentAndFieldValues
		End Get
		Set(ByVal value As Dictionary(Of String, ParentAndFieldValue))
			m_FieldAliasObjectParentAndFieldValues = value
		End Set
	End Property

	Public ReadOnly Property ImageAndReadOnlyImageNothing() As Boolean
		Get
			Return Me.Image Is Nothing AndAlso Me.ReadOnlyImage Is Nothing
		End Get
	End Property

	''' <summary>
	''' When Image is set, each call builds a new ReadOnlyImage from it, so two calls give two
	''' distinct objects and any stored ReadOnlyImage is ignored. With only ReadOnlyImage set, that
	''' same instance comes back. With both Nothing, the result is Nothing.
	''' </summary>
	Public Function GetReadOnlyImage() As ReadOnlyImage
		If Not Me.ImageAndReadOnlyImageNothing Then
			If Me.Image IsNot Nothing Then
				Return New ReadOnlyImage(Me.Image)
			Else
				Return Me.ReadOnlyImage
			End If
		Else
			Return Nothing
		End If
	End Function
#End Region

End Class
