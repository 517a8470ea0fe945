' Defines the reply to a pay plan delete, which carries one Boolean named Output and is wrapped as
' DeletePayPlan.Response.
Imports System.Runtime.Serialization

Namespace AdministrationService.DeletePayplan

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' An Output of False is dropped from the message, so readers see False either way.
        ''' </summary>
        <DataMember(Name:="Output", EmitDefaultValue:=False)> _
        Private m_output As Boolean

        Public Property Output() As Boolean
            Get
                Return Me.m_output
            End Get
            Set(ByVal value As Boolean)
                Me.m_output = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeletePayPlan.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
