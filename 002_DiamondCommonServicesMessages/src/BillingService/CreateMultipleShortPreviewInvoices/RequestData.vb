' Request body for producing several short preview invoices from one policy image. It has flags to
' limit the run to the current pay plan and to mark it as coming from a pay plan preview.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace BillingService.CreateMultipleShortPreviewInvoices

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The whole policy image travels inside the message; a Nothing image is omitted and
        ''' arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Image
        Public Property PolicyImage As Image
            Get
                Return m_PolicyImage
            End Get
            Set
                m_PolicyImage = Value
            End Set
        End Property

        <DataMember(Name:="IncludeCurrentPayPlanOnly", EmitDefaultValue:=False)>
        Private m_IncludeCurrentPayPlanOnly As Boolean
        Public Property IncludeCurrentPayPlanOnly As Boolean
            Get
                Return m_IncludeCurrentPayPlanOnly
            End Get
            Set
                m_IncludeCurrentPayPlanOnly = Value
            End Set
        End Property

        ''' <summary>
        ''' Starts True only for objects made with New, because the serializer runs no initializer
        ''' when reading. EmitDefaultValue True writes both True and False, so the sender's choice
        ''' is kept.
        ''' </summary>
        <DataMember(Name:="IsFromPayplanPreview", EmitDefaultValue:=True)>
        Private m_IsFromPayplanPreview As Boolean = True
        Public Property IsFromPayplanPreview As Boolean
            Get
                Return m_IsFromPayplanPreview
            End Get
            Set
                m_IsFromPayplanPreview = Value
            End Set
        End Property
    End Class

End Namespace
