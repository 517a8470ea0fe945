' Holds one row of the ModelISOMotorcycleMake table: its id, the make name and an added date. The
' make and date setters go through the base class SetFieldValue, while the id setter writes the
' field directly. Serialization callbacks leave Make out of the output when it is blank and keep
' it non-null in memory.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.VehicleInfoLookup

    <Serializable()>
    <DataContract(NameSpace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "ModelISOMotorcycleMake")>
    <DataTable("Connection_Company", "ModelISOMotorcycleMake", "modelisomotorcyclemake_id", New String() {"modelisomotorcyclemake_id"})>
    Public Class ModelISOMCMake
        Inherits InsObject

#Region " Class Member Declarations "
        <DataField("modelisomotorcyclemake_id"), DataMember(name:="ModelISOMCMakeId", EmitDefaultValue:=False)> Protected m_ModelISOMCMakeId As Integer
        <DataField("make"), DataMember(name:="Make", EmitDefaultValue:=False)> Protected m_Make As String = String.Empty
        ''' <summary>
        ''' The date starts at a fixed sentinel rather than DateTime's default value. With
        ''' EmitDefaultValue False, it is therefore written even when it was never set.
        ''' </summary>
        <DataField("pcadded_date"), DataMember(name:="PCAddedDate", EmitDefaultValue:=False)> Protected m_PCAddedDate As DateTime = #1/1/1800#
#End Region

#Region " Properties "
        Public Property ModelISOMCMakeId As Integer
            Get
                Return m_ModelISOMCMakeId
            End Get

            Set(value As Integer)
                m_ModelISOMCMakeId = value
            End Set
        End Property

        Public Property Make As String
            Get
                Return m_Make
            End Get

            Set(value As String)
                MyBase.SetFieldValue(m_Make, value, "Make")
            End Set
        End Property

        Public Property PCAddedDate As DateTime
            Get
                Return m_PCAddedDate
            End Get

            Set(value As DateTime)
                MyBase.SetFieldValue(m_PCAddedDate, value, "PCAddedDate")

            End Set
        End Property
#End Region

#Region " Class Methods "
        ''' <summary>
        ''' A blank or whitespace-only Make becomes Nothing so that it is omitted when written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Collapse empty strings to null to save the serialization bytes.
            If String.IsNullOrWhiteSpace(m_Make) Then
                m_Make = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so whitespace-only text does not come back.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Make Is Nothing Then m_Make = String.Empty
        End Sub

        ''' <summary>
        ''' An omitted Make arrives as Nothing because field initializers do not run on
        ''' deserialization. This puts the empty default back.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Make Is Nothing Then m_Make = String.Empty
        End Sub
#End Region

    End Class

End Namespace
