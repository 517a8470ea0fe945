' Describes the company placing an order as a data contract: name, two address lines, city, state,
' zip and NAIC. It can be built empty or copied from an entity's name and address. Its three
' serialization callbacks keep blank strings off the wire and String.Empty in memory. Unlike the
' other types here, its fields get their String.Empty start values in the parameterless
' constructor rather than in initializers, and the entity constructor chains to it first.
Namespace Objects.ThirdParty.Metro
    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.metroreporting.com", Name:="OrderingCompany")>
    Public Class OrderingCompany

#Region "Properties"

        ''' <summary>
        ''' These fields have no initializers. The parameterless constructor sets each one, and
        ''' OnDeserializedMethod covers the deserialization path, where no constructor runs.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="CompanyName")>
        Private m_CompanyName As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Address1")>
        Private m_Address1 As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Address2")>
        Private m_Address2 As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="City")>
        Private m_City As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="State")>
        Private m_State As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="Zip")>
        Private m_Zip As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Name:="NAIC")>
        Private m_NAIC As String

        ''' <summary>
        ''' Gives every string field String.Empty, so a new object never exposes Nothing before any
        ''' data is copied in.
        ''' </summary>
        Sub New()
            Me.m_CompanyName = String.Empty
            Me.m_Address1 = String.Empty
            Me.m_Address2 = String.Empty
            Me.m_City = String.Empty
            Me.m_State = String.Empty
            Me.m_Zip = String.Empty
            Me.m_NAIC = String.Empty
        End Sub

        ''' <summary>
        ''' Fills name, NAIC, street, city, state and zip from the entity. Address2 is never set here
        ''' and stays empty. The entity must not be Nothing, since its Name is read straight
        ''' away. A Nothing Name or Address just skips that group.
        ''' </summary>
        Sub New(entity As Diamond.Common.Objects.Entity)
            ' Chaining here means fields the entity does not supply, such as Address2, still start
            ' as String.Empty.
            Me.New()

            If entity.Name IsNot Nothing Then
                ' CommercialName1 and NAICS are copied as they are. If either is Nothing, the
                ' matching field becomes Nothing and stays so until a serialization callback turns
                ' it into String.Empty.
                Me.CompanyName = entity.Name.CommercialName1
                Me.NAIC = entity.Name.NAICS
            End If

            If entity.Address IsNot Nothing Then
                ' Only StreetName feeds Address1, and the state is stored by its abbreviation.
                Me.Address1 = entity.Address.StreetName
                Me.City = entity.Address.City
                Me.State = entity.Address.StateAbbreviation
                Me.Zip = entity.Address.Zip
            End If
        End Sub

        Public Property CompanyName() As String
            Get
                Return Me.m_CompanyName
            End Get
            Set
                Me.m_CompanyName = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return Me.m_Address1
            End Get
            Set
                Me.m_Address1 = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return Me.m_Address2
            End Get
            Set
                Me.m_Address2 = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return Me.m_City
            End Get
            Set
                Me.m_City = value
            End Set
        End Property

        Public Property State() As String
            Get
                Return Me.m_State
            End Get
            Set
                Me.m_State = value
            End Set
        End Property

        Public Property Zip() As String
            Get
                Return Me.m_Zip
            End Get
            Set
                Me.m_Zip = value
            End Set
        End Property

        Public Property NAIC() As String
            Get
                Return Me.m_NAIC
            End Get
            Set
                Me.m_NAIC = value
            End Set
        End Property

#End Region
#Region "Serialization Methods"
        ''' <summary>
        ''' Before writing, each Nothing, empty or whitespace field is set to Nothing so that
        ''' EmitDefaultValue:=False leaves it out. An entity with no address therefore sends no
        ''' address elements at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_CompanyName) Then Me.m_CompanyName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Address1) Then Me.m_Address1 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Address2) Then Me.m_Address2 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_City) Then Me.m_City = Nothing
            If String.IsNullOrWhiteSpace(Me.m_State) Then Me.m_State = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Zip) Then Me.m_Zip = Nothing
            If String.IsNullOrWhiteSpace(Me.m_NAIC) Then Me.m_NAIC = Nothing
        End Sub

        ''' <summary>
        ''' After writing, Nothing is replaced by String.Empty. Text that was whitespace only is not
        ''' brought back.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If Me.m_CompanyName Is Nothing Then Me.m_CompanyName = String.Empty
            If Me.m_Address1 Is Nothing Then Me.m_Address1 = String.Empty
            If Me.m_Address2 Is Nothing Then Me.m_Address2 = String.Empty
            If Me.m_City Is Nothing Then Me.m_City = String.Empty
            If Me.m_State Is Nothing Then Me.m_State = String.Empty
            If Me.m_Zip Is Nothing Then Me.m_Zip = String.Empty
            If Me.m_NAIC Is Nothing Then Me.m_NAIC = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization bypasses both constructors, so any member missing from the input would
        ''' stay Nothing without this step.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If Me.m_CompanyName Is Nothing Then Me.m_CompanyName = String.Empty
            If Me.m_Address1 Is Nothing Then Me.m_Address1 = String.Empty
            If Me.m_Address2 Is Nothing Then Me.m_Address2 = String.Empty
            If Me.m_City Is Nothing Then Me.m_City = String.Empty
            If Me.m_State Is Nothing Then Me.m_State = String.Empty
            If Me.m_Zip Is Nothing Then Me.m_Zip = String.Empty
            If Me.m_NAIC Is Nothing Then Me.m_NAIC = String.Empty
        End Sub

#End Region

    End Class
End Namespace
