' Holds one end-of-period configuration row: its name, period type, active and date-roll flags,
' and the collection of ConfigurationProcess entries attached to it. It serves both table mapping
' through the DataField attributes and data-contract serialization. Each property setter passes
' its field, the new value and its own property name to the base SetFieldValue. Create is the way
' to get an instance whose Processes collection is ready to use, because New leaves it Nothing.
' Three serialization callbacks keep Name as an empty string in memory while letting blank names
' drop out of the serialized payload.
Imports Diamond.Common.Attributes

Namespace Objects.EndOfPeriod

    <Serializable()>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/EndOfPeriod")>
    <Diamond.Common.Attributes.DataTable("Connection_Company", "EOPConfiguration", "eopconfiguration_id", "eopconfiguration_id")>
    <DataFieldMissing("added_date")>
    <System.Runtime.Serialization.KnownType(GetType(ConfigurationProcess))>
    Public Class Configuration
        Inherits Global.Diamond.Common.Objects.InsTableObject

#Region " Members "

        ''' <summary>
        ''' EmitDefaultValue False on every member of this class means default values (False, 0,
        ''' Nothing) are left out of the serialized output and come back as those same defaults when
        ''' absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Active", EmitDefaultValue:=False)>
        <DataField("active")>
        Protected m_Active As Boolean

        ''' <summary>
        ''' Held as Int16; ConfigurationProcess and ExecutionLog keep the same eopconfiguration_id
        ''' column as Int16 too, so the widths must change together.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ConfigurationId", EmitDefaultValue:=False)>
        <DataField("eopconfiguration_id")>
        Protected m_ConfigurationId As Int16

        <System.Runtime.Serialization.DataMember(Name:="Name", EmitDefaultValue:=False)>
        <DataField("name")>
        Protected m_Name As String

        ''' <summary>
        ''' Neither this member nor SuppressEmailNotification has a DataField attribute, so neither
        ''' is tied to a column name the way the other members are.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Processes", EmitDefaultValue:=False)>
        Protected m_Processes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.EndOfPeriod.ConfigurationProcess)

        <System.Runtime.Serialization.DataMember(Name:="PeriodTypeId", EmitDefaultValue:=False)>
        <DataField("eopperiodtype_id")>
        Protected m_PeriodTypeId As Diamond.Common.Enums.EndOfPeriod.PeriodType

        <System.Runtime.Serialization.DataMember(Name:="ShouldRollSystemDate", EmitDefaultValue:=False)>
        <DataField("roll_system_date")>
        Protected m_ShouldRollSystemDate As Boolean

        <System.Runtime.Serialization.DataMember(Name:="SuppressEmailNotification", EmitDefaultValue:=False)>
        Protected m_SuppressEmailNotification As Boolean

#End Region

#Region " Constructors "

        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2214:DoNotCallOverridableMethodsInConstructors")>
        Public Shared Function Create() As Diamond.Common.Objects.EndOfPeriod.Configuration
            Dim oConfiguration As New Configuration
            With oConfiguration
                ' Without this step Processes stays Nothing, because the field has no initializer
                ' and the class defines no constructor that fills it; callers that add processes
                ' straight away should use Create.
                .Processes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.EndOfPeriod.ConfigurationProcess)
            End With
            Return oConfiguration
        End Function

#End Region

#Region " Properties "

        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Active, value, "Active", True)
            End Set
        End Property

        Public Property ConfigurationId() As Int16
            Get
                Return m_ConfigurationId
            End Get
            Set(ByVal value As Int16)
                SetFieldValue(m_ConfigurationId, value, "ConfigurationId", True)
            End Set
        End Property

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Name, value, "Name", True)
            End Set
        End Property

        Public Property Processes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.EndOfPeriod.ConfigurationProcess)
            Get
                Return m_Processes
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.EndOfPeriod.ConfigurationProcess))
                SetFieldValue(m_Processes, value, "Processes", True)
            End Set
        End Property

        Public Property PeriodTypeId() As Diamond.Common.Enums.EndOfPeriod.PeriodType
            Get
                Return m_PeriodTypeId
            End Get
            Set(ByVal value As Diamond.Common.Enums.EndOfPeriod.PeriodType)
                SetFieldValue(m_PeriodTypeId, value, "PeriodTypeId", True)
            End Set
        End Property

        Public Property ShouldRollSystemDate() As Boolean
            Get
                Return m_ShouldRollSystemDate
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShouldRollSystemDate, value, "ShouldRollSystemDate", True)
            End Set
        End Property

        Public Property SuppressEmailNotification() As Boolean
            Get
                Return m_SuppressEmailNotification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SuppressEmailNotification, value, "SuppressEmailNotification", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A name that is Nothing, empty or whitespace becomes Nothing so EmitDefaultValue
            ' False omits it; for example a name of two spaces is not written at all.
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Restores the empty-string state after writing; a whitespace-only name comes back as
            ' String.Empty, not as its original spaces.
            If m_Name Is Nothing Then m_Name = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A payload without Name, such as one produced through the serializing hook above,
            ' leaves the field Nothing; this turns it into String.Empty so code reading Name after
            ' deserialization never sees Nothing.
            If m_Name Is Nothing Then m_Name = String.Empty
        End Sub

#End Region

    End Class

End Namespace
