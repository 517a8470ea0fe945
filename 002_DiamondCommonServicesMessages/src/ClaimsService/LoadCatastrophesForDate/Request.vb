' Defines the request for catastrophes on a given date. It carries CatastropheDate, and Request
' wraps it through RequestBase under LoadCatastrophesForDate.Request.
Imports Diamond.Common.Services.ServiceContracts

Namespace ClaimsService.LoadCatastrophesForDate

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An unset date equals Date.MinValue, the default, so it is left out of the message and
        ''' reads back as Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CatastropheDate", EmitDefaultValue:=False)>
        Private m_CatastropheDate As Date

        Public Property CatastropheDate() As Date
            Get
                Return Me.m_CatastropheDate
            End Get
            Set(ByVal value As Date)
                Me.m_CatastropheDate = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastrophesForDate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
