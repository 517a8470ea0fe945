' Groups an Agency, an AgencyDefault and a collection of AgencyCoveragePlan under one InsObject
' that the data contract serializer can read and write. Each property builds its value on first
' read, so callers never get Nothing from a getter, and each setter passes through the base
' SetFieldValue with the property's name. The Children override registers all three by name with a
' getter and setter, so base-class code can reach them.
Imports System.Runtime.Serialization

Namespace Objects.AgencyAdministration

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class AgencyInfo
        Inherits InsObject

        <DataMember(Name:="Agency", EmitDefaultValue:=False)>
        Protected m_Agency As Agency
        ''' <summary>
        ''' If the payload had no Agency element, the field stays Nothing after reading; the first
        ''' get then builds a new Agency and calls ResetIsChanged on it before returning it. The
        ''' coverage plan collection below is created without that call.
        ''' </summary>
        Public Property Agency() As Agency
            Get
                If (Me.m_Agency Is Nothing) Then
                    Me.m_Agency = New Agency

                    Call Me.m_Agency.ResetIsChanged()

                End If
                Return Me.m_Agency
            End Get
            Set(value As Agency)
                MyBase.SetFieldValue(Me.m_Agency, value, "Agency", False)
            End Set
        End Property

        <DataMember(Name:="AgencyDefault", EmitDefaultValue:=False)>
        Protected m_AgencyDefault As AgencyDefault
        Public Property AgencyDefault() As AgencyDefault
            Get
                If (Me.m_AgencyDefault Is Nothing) Then
                    Me.m_AgencyDefault = New AgencyDefault

                    Call Me.m_AgencyDefault.ResetIsChanged()

                End If
                Return Me.m_AgencyDefault
            End Get
            Set(value As AgencyDefault)
                MyBase.SetFieldValue(Me.m_AgencyDefault, value, "AgencyDefault", False)
            End Set
        End Property

        Public Property AgencyCoveragePlans() As InsCollection(Of AgencyCoveragePlan)
            Get
                If (Me.m_AgencyCoveragePlans Is Nothing) Then
                    Me.m_AgencyCoveragePlans = New InsCollection(Of AgencyCoveragePlan)
                End If
                Return Me.m_AgencyCoveragePlans
            End Get
            Set(value As InsCollection(Of AgencyCoveragePlan))
                MyBase.SetFieldValue(Me.m_AgencyCoveragePlans, value, "AgencyCoveragePlans", False)
            End Set
        End Property

        <NonSerialized()>
        Private m_Children As Children(Of AgencyInfo)
        <DataMember(Name:="AgencyCoveragePlans", EmitDefaultValue:=False)>
        Private m_AgencyCoveragePlans As InsCollection(Of AgencyCoveragePlan)

        ''' <summary>
        ''' Built once and cached. The new Children(Of AgencyInfo) is seeded with MyBase.Children,
        ''' then the three entries are added. m_Children is NonSerialized and not a data member, so
        ''' a deserialized object starts with it Nothing and rebuilds it here. The registered
        ''' getters go through the properties, so reading a child by name also creates it.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If (Me.m_Children Is Nothing) Then

                    Me.m_Children = New Children(Of AgencyInfo)(MyBase.Children)
                    Me.m_Children.Add(Of Agency)("Agency", Function(x) x.Agency, Sub(x, y) x.Agency = y)
                    Me.m_Children.Add(Of AgencyDefault)("AgencyDefault", Function(x) x.AgencyDefault, Sub(x, y) x.AgencyDefault = y)
                    Me.m_Children.Add(Of InsCollection(Of AgencyCoveragePlan))("AgencyCoveragePlans", Function(x) x.AgencyCoveragePlans, Sub(x, y) x.AgencyCoveragePlans = y)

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

End Namespace
