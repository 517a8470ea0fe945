' Defines the WCF message pair for a check-for-valid-installs call. The request sends one billing
' pay plan id, and the response returns one Output string. Request and Response wrap the data
' classes through the generic base types, and their MessageContract wrapper names set the wrapper
' element names on the wire. The response's callbacks keep blank Output off the wire while still
' giving local code an empty string instead of Nothing.
Imports Diamond.Common.Attributes

Namespace AdministrationService.CheckForValidInstalls

    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A value of 0 is left out of the message, and the receiver still reads 0 because that is
        ''' the Long default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="BillingPayPlanId", EmitDefaultValue:=False)> _
        Private m_billingpayplanid As Long
        Public Property BillingPayPlanId() As Long
            Get
                Return m_billingpayplanid
            End Get
            Set(value As Long)
                m_billingpayplanid = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

            ' Blank or whitespace text becomes Nothing, so EmitDefaultValue False leaves Output
            ' out; for example, "   " is never sent.
            If String.IsNullOrWhiteSpace(m_output) Then
                m_output = vbNullString
            End If
        End Sub
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' After writing, Nothing becomes String.Empty. A sent "   " therefore ends as "" on
            ' the sender rather than as its original text.
            If m_output Is Nothing Then
                m_output = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' An omitted Output arrives as Nothing, so readers get "" instead.
            If m_output Is Nothing Then
                m_output = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.DataMemberAttribute(Name:="Output", EmitDefaultValue:=False)> _
        Private m_output As String
        Public Property Output() As String
            Get
                Return m_output
            End Get
            Set(value As String)
                m_output = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="CheckForValidInstalls.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="CheckForValidInstalls.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
