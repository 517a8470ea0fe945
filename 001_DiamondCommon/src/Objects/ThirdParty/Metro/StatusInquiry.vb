' Holds the options of a status inquiry as a data contract with pass-through properties:
' Include_Orders and Include_PDF as text and a Max_Responses count. The serialization callbacks
' omit the two strings when blank and set them back to String.Empty. Max_Responses is left to
' EmitDefaultValue.
Namespace Objects.ThirdParty.Metro
    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.metroreporting.com", Name:="StatusInquiry")>
    Public Class StatusInquiry

#Region "Properties"

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Include_Orders")>
        Private m_Include_Orders As String = String.Empty

        ''' <summary>
        ''' A Max_Responses of 0 is omitted from the output, and a missing value reads back as 0.
        ''' Nothing here limits its range, so a negative number is written as it is.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Max_Responses")>
        Private m_Max_Responses As Integer = 0

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Include_PDF")>
        Private m_Include_PDF As String = String.Empty

        Public Property Include_Orders() As String
            Get
                Return Me.m_Include_Orders
            End Get
            Set
                Me.m_Include_Orders = value
            End Set
        End Property

        Public Property Max_Responses() As Integer
            Get
                Return Me.m_Max_Responses
            End Get
            Set
                Me.m_Max_Responses = value
            End Set
        End Property

        Public Property Include_PDF() As String
            Get
                Return Me.m_Include_PDF
            End Get
            Set
                Me.m_Include_PDF = value
            End Set
        End Property

#End Region
#Region "Serialization Methods"
        ''' <summary>
        ''' Only the two strings need setting to Nothing, since the integer is already dropped when
        ''' it is 0.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Include_Orders) Then Me.m_Include_Orders = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Include_PDF) Then Me.m_Include_PDF = Nothing
        End Sub

        ''' <summary>
        ''' Sets the two strings back to String.Empty after writing.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_Include_Orders Is Nothing Then Me.m_Include_Orders = String.Empty
            If Me.m_Include_PDF Is Nothing Then Me.m_Include_PDF = String.Empty
        End Sub

        ''' <summary>
        ''' Fills in String.Empty for strings absent from the input.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_Include_Orders Is Nothing Then Me.m_Include_Orders = String.Empty
            If Me.m_Include_PDF Is Nothing Then Me.m_Include_PDF = String.Empty
        End Sub

#End Region

    End Class
End Namespace
