' Holds six typed collections on one serializable InsObject and defines BillMethods, the element
' type of one of them. Each collection is created empty on first read and is replaced through
' SetFieldValue. The Children override exposes all six by name to base-class code. BillMethods is
' a flat record of an ID and two strings, each carrying a DataField name. Its serialization
' callbacks turn blank strings into Nothing just before writing, so they are left out. They then
' restore String.Empty after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.AgencyAdministration

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(PolicyIssuanceActions))>
    <KnownType(GetType(BillMethods))>
    <KnownType(GetType(PrinterTypes))>
    <KnownType(GetType(AgencyCompanies))>
    <KnownType(GetType(AgencyStates))>
    <KnownType(GetType(AgencyLOBs))>
    Partial Public Class AgencyStaticInfo
        Inherits InsObject

        ''' <summary>
        ''' Every collection here uses the same lazy pattern. An element missing on read leaves the
        ''' field Nothing, and the first get swaps in an empty InsCollection, so callers can add to
        ''' the result without a null check. These collection setters pass False as SetFieldValue's
        ''' last argument; the scalar setters of BillMethods pass True.
        ''' </summary>
        Public Property PolicyIssuanceActions() As InsCollection(Of PolicyIssuanceActions)
            Get
                If (Me.m_PolicyIssuanceActions Is Nothing) Then
                    Me.m_PolicyIssuanceActions = New InsCollection(Of PolicyIssuanceActions)
                End If
                Return Me.m_PolicyIssuanceActions
            End Get
            Set(value As InsCollection(Of PolicyIssuanceActions))
                MyBase.SetFieldValue(Me.m_PolicyIssuanceActions, value, "PolicyIssuanceActions", False)
            End Set
        End Property

        Public Property BillMethods() As InsCollection(Of BillMethods)
            Get
                If (Me.m_BillMethods Is Nothing) Then
                    Me.m_BillMethods = New InsCollection(Of BillMethods)
                End If
                Return Me.m_BillMethods
            End Get
            Set(value As InsCollection(Of BillMethods))
                MyBase.SetFieldValue(Me.m_BillMethods, value, "BillMethods", False)
            End Set
        End Property

        Public Property PrinterTypes() As InsCollection(Of PrinterTypes)
            Get
                If (Me.m_PrinterTypes Is Nothing) Then
                    Me.m_PrinterTypes = New InsCollection(Of PrinterTypes)
                End If
                Return Me.m_PrinterTypes
            End Get
            Set(value As InsCollection(Of PrinterTypes))
                MyBase.SetFieldValue(Me.m_PrinterTypes, value, "PrinterTypes", False)
            End Set
        End Property

        Public Property AgencyCompanies() As InsCollection(Of AgencyCompanies)
            Get
                If (Me.m_AgencyCompanies Is Nothing) Then
                    Me.m_AgencyCompanies = New InsCollection(Of AgencyCompanies)
                End If
                Return Me.m_AgencyCompanies
            End Get
            Set(value As InsCollection(Of AgencyCompanies))
                MyBase.SetFieldValue(Me.m_AgencyCompanies, value, "AgencyCompanies", False)
            End Set
        End Property

        Public Property AgencyStates() As InsCollection(Of AgencyStates)
            Get
                If (Me.m_AgencyStates Is Nothing) Then
                    Me.m_AgencyStates = New InsCollection(Of AgencyStates)
                End If
                Return Me.m_AgencyStates
            End Get
            Set(value As InsCollection(Of AgencyStates))
                MyBase.SetFieldValue(Me.m_AgencyStates, value, "AgencyStates", False)
            End Set
        End Property

        Public Property AgencyLOBs() As InsCollection(Of AgencyLOBs)
            Get
                If (Me.m_AgencyLOBs Is Nothing) Then
                    Me.m_AgencyLOBs = New InsCollection(Of AgencyLOBs)
                End If
                Return Me.m_AgencyLOBs
            End Get
            Set(value As InsCollection(Of AgencyLOBs))
                MyBase.SetFieldValue(Me.m_AgencyLOBs, value, "AgencyLOBs", False)
            End Set
        End Property

        ''' <summary>
        ''' m_Children is kept out of serialization and rebuilt on the first Children read after
        ''' deserialization. The six collection fields below are the data members, and each is
        ''' written only when it is not Nothing.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of AgencyStaticInfo)
        <DataMember(Name:="AgencyCompanies", EmitDefaultValue:=False)>
        Private m_AgencyCompanies As InsCollection(Of AgencyCompanies)
        <DataMember(Name:="AgencyLOBs", EmitDefaultValue:=False)>
        Private m_AgencyLOBs As InsCollection(Of AgencyLOBs)
        <DataMember(Name:="AgencyStates", EmitDefaultValue:=False)>
        Private m_AgencyStates As InsCollection(Of AgencyStates)
        <DataMember(Name:="BillMethods", EmitDefaultValue:=False)>
        Private m_BillMethods As InsCollection(Of BillMethods)
        <DataMember(Name:="PolicyIssuanceActions", EmitDefaultValue:=False)>
        Private m_PolicyIssuanceActions As InsCollection(Of PolicyIssuanceActions)
        <DataMember(Name:="PrinterTypes", EmitDefaultValue:=False)>
        Private m_PrinterTypes As InsCollection(Of PrinterTypes)

        ''' <summary>
        ''' Built once and cached: the base Children come first, then one entry per collection. Each
        ''' entry has a getter and setter that call the properties, so a get by name creates the
        ''' collection if needed and a set by name goes through SetFieldValue.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If (Me.m_Children Is Nothing) Then

                    Me.m_Children = New Children(Of AgencyStaticInfo)(MyBase.Children)
                    Me.m_Children.Add(Of InsCollection(Of PolicyIssuanceActions))("PolicyIssuanceActions", Function(x) x.PolicyIssuanceActions, Sub(x, y) x.PolicyIssuanceActions = y)
                    Me.m_Children.Add(Of InsCollection(Of BillMethods))("BillMethods", Function(x) x.BillMethods, Sub(x, y) x.BillMethods = y)
                    Me.m_Children.Add(Of InsCollection(Of PrinterTypes))("PrinterTypes", Function(x) x.PrinterTypes, Sub(x, y) x.PrinterTypes = y)
                    Me.m_Children.Add(Of InsCollection(Of AgencyCompanies))("AgencyCompanies", Function(x) x.AgencyCompanies, Sub(x, y) x.AgencyCompanies = y)
                    Me.m_Children.Add(Of InsCollection(Of AgencyStates))("AgencyStates", Function(x) x.AgencyStates, Sub(x, y) x.AgencyStates = y)
                    Me.m_Children.Add(Of InsCollection(Of AgencyLOBs))("AgencyLOBs", Function(x) x.AgencyLOBs, Sub(x, y) x.AgencyLOBs = y)

                End If
                Return Me.m_Children
            End Get
        End Property


#Region " Copying, Cloning, Serialization, and Deserialization Methods "

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)


        End Sub

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)


        End Sub

        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)


        End Sub

#End Region

    End Class

    ''' <summary>
    ''' One BillMethods record. Its two strings start as String.Empty, and the callbacks below keep
    ''' them from being Nothing in memory, except between OnSerializing and OnSerialized.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Attributes.DataTable("Connection_Company", "BillMethod", "", "billmethod_id")>
    Public Class BillMethods
        Inherits InsObject


        ''' <summary>
        ''' The strings have no field initializers, so they are set here. The data contract
        ''' serializer does not run this constructor when it creates an instance, which is why
        ''' OnDeserializedMethod repeats these assignments.
        ''' </summary>
        Public Sub New()


            Me.m_BillMethod = String.Empty
            Me.m_Description = String.Empty

        End Sub

        Public Property BillMethodID() As Integer
            Get
                Return Me.m_BillMethodID
            End Get
            Set(value As Integer)
                MyBase.SetFieldValue(Me.m_BillMethodID, value, "BillMethodID", True)

            End Set
        End Property
        ''' <summary>
        ''' With EmitDefaultValue False, an ID of 0 is left out of the output, and an instance read
        ''' without it keeps 0. The DataField name matches the last argument of the class's
        ''' DataTable attribute.
        ''' </summary>
        <Attributes.DataField("billmethod_id")>
        <DataMember(Name:="BillMethodID", EmitDefaultValue:=False)>
        Private m_BillMethodID As Integer

        Public Property BillMethod() As String
            Get
                Return Me.m_BillMethod
            End Get
            Set(value As String)
                MyBase.SetFieldValue(Me.m_BillMethod, value, "BillMethod", True)

            End Set
        End Property
        <Attributes.DataField("billmethod")>
        <DataMember(Name:="BillMethod", EmitDefaultValue:=False)>
        Protected m_BillMethod As String

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(value As String)
                MyBase.SetFieldValue(Me.m_Description, value, "Description", True)

            End Set
        End Property
        <Attributes.DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String


#Region " Copying, Cloning, Serialization, and Deserialization Methods "

        ''' <summary>
        ''' Runs just before writing. An empty or whitespace-only string is set to Nothing, so
        ''' EmitDefaultValue False drops it from the output. For example, a Description of three
        ''' spaces becomes Nothing and is not written.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

            If (String.IsNullOrWhiteSpace(Me.m_BillMethod)) Then Me.m_BillMethod = Nothing
            If (String.IsNullOrWhiteSpace(Me.m_Description)) Then Me.m_Description = Nothing

        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back into any field the previous hook cleared,
        ''' so the object is usable again. The three-space Description from the example comes back
        ''' as String.Empty, not as the original spaces.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)


            If (Me.m_BillMethod Is Nothing) Then Me.m_BillMethod = String.Empty
            If (Me.m_Description Is Nothing) Then Me.m_Description = String.Empty

        End Sub

        ''' <summary>
        ''' A string element absent from the input, including one dropped by OnSerializingMethod,
        ''' leaves its field Nothing because the constructor was skipped. This hook restores
        ''' String.Empty, so a freshly read instance returns String.Empty rather than Nothing.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)


            If (Me.m_BillMethod Is Nothing) Then Me.m_BillMethod = String.Empty
            If (Me.m_Description Is Nothing) Then Me.m_Description = String.Empty

        End Sub

#End Region

    End Class

End Namespace
