' Asks for an agency's print history by AgencyId and returns an InsCollection of AgencyForm with a
' Success flag. Neither payload class carries a DataContract attribute, and ResponseData's
' auto-properties carry no data-member attribute.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace PrintingService.LoadAgencyPrintHistory

    Public Class RequestData
        Inherits RequestDataBase

        <DataMemberAttribute(Name:="AgencyId",
           EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

        ''' <summary>
        ''' The setter's parameter has the same name as the property. Inside the setter that name
        ''' refers to the incoming value, not to the property.
        ''' </summary>
        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal AgencyId As Integer)
                Me.m_AgencyId = AgencyId
            End Set
        End Property

    End Class

    Public Class ResponseData
        Inherits ResponseDataBase

        Public Property Success As Boolean
        Public Property AgencyForms As InsCollection(Of AgencyForm)
    End Class

    <MessageContract(WrapperName:="LoadAgencyPrintHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAgencyPrintHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
