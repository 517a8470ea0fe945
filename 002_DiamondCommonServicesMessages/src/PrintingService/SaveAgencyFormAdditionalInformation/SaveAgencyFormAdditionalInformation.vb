' Saves a batch of AgencyFormAdditionalInformation entries and reports a Success flag. RequestData
' keeps the collection in a Protected field behind a property. ResponseData's Success is an
' auto-property with no data-member attribute.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace PrintingService.SaveAgencyFormAdditionalInformation

    Public Class RequestData
        Inherits RequestDataBase

        <DataMemberAttribute(Name:="FormAdditionalInfos",
        EmitDefaultValue:=False)>
        Protected m_FormAdditionalInfos As InsCollection(Of AgencyFormAdditionalInformation)

        ''' <summary>
        ''' The collection reference is stored and returned unchanged, with Nothing kept as Nothing.
        ''' The setter's parameter shadows the property name.
        ''' </summary>
        Public Property FormAdditionalInfos() As InsCollection(Of AgencyFormAdditionalInformation)
            Get
                Return Me.m_FormAdditionalInfos
            End Get
            Set(ByVal FormAdditionalInfos As InsCollection(Of AgencyFormAdditionalInformation))
                Me.m_FormAdditionalInfos = FormAdditionalInfos
            End Set
        End Property

    End Class

    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' This auto-property carries no DataMember attribute.
        ''' </summary>
        Public Property Success As Boolean
    End Class

    <MessageContract(WrapperName:="SaveAgencyFormAdditionalInformation.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="SaveAgencyFormAdditionalInformation.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
