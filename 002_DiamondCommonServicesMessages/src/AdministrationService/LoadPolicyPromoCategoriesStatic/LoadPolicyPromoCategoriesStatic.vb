' Declares the messages for a call that sends no parameters of its own and returns a collection of
' PolicyPromoCategoryStatic objects. RequestData adds no members, so a request carries only what
' RequestDataBase defines. ResponseData holds the result list, and Request and Response wrap the
' two payloads.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace AdministrationService.LoadPolicyPromoCategoriesStatic

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()> _
    <KnownType(GetType(Users))> _
    Public Class ResponseData
        Inherits ResponseDataBase
#Region " Public Fields "

        <DataMember(Name:="PolicyPromoCategoriesStatic", EmitDefaultValue:=False)>
        Private m_PolicyPromoCategoriesStatic As InsCollection(Of PolicyPromoCategoryStatic)

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The getter returns the field without a Nothing check, unlike the lazy getters in the
        ''' other load responses, so a Nothing assigned through the setter is exactly what callers
        ''' get back.
        ''' </summary>
        Public Property PolicyPromoCategoriesStatic() As InsCollection(Of PolicyPromoCategoryStatic)
            Get
                Return m_PolicyPromoCategoriesStatic
            End Get
            Set(value As InsCollection(Of PolicyPromoCategoryStatic))
                m_PolicyPromoCategoriesStatic = value
            End Set
        End Property

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Only instances built with New start with a new collection. The data-contract serializer
        ''' does not call this constructor, so after reading a message the field depends only on the
        ''' PolicyPromoCategoriesStatic element.
        ''' </summary>
        Public Sub New()
            m_PolicyPromoCategoriesStatic = New InsCollection(Of PolicyPromoCategoryStatic)
        End Sub

#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadPolicyPromoCategoriesStatic.Request")> _
    Public Class Request
        Inherits RequestBase(Of Messages.AdministrationService.LoadPolicyPromoCategoriesStatic.RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadPolicyPromoCategoriesStatic.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Messages.AdministrationService.LoadPolicyPromoCategoriesStatic.ResponseData)
    End Class
End Namespace
