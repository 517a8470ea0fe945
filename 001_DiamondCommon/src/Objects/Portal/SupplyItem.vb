Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Configuration
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Portal

#Region " SupplyItem Class "


    ''' <summary>
    '''     A SupplyItem object.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/"),
     DataTable("Connection_Diamond", "Supplies", "supplies_id", "supplies_id"),
     DataFieldMissing("added_date"),
     Serializable,
     CLSCompliant(True)>
    Public Class SupplyItem
        Inherits InsTableObject
        Implements IPortalConfigurationObject


#Region " Constructors "


        ''' <summary>
        '''     Initializes a new instance of the SupplyItem.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()

        End Sub

#End Region

#Region "Fields"

        ''' <summary>
        '''     The ActionTypeId data field.
        ''' </summary>
        <DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)>
        Protected m_ActionTypeId As ActionType
        ''' <summary>
        '''     The Active data field.
        ''' </summary>
        <DataField("active")>
        <DataMember(Name:="Active", EmitDefaultValue:=False)>
        Protected m_Active As Boolean

        ''' <summary>
        '''     The CompanyId data field.
        ''' </summary>
        <DataField("company_id")>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        ''' <summary>
        '''     The Description data field.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        '''     The TableOrder data field.
        ''' </summary>
        <DataField("tableorder")>
        <DataMember(Name:="TableOrder", EmitDefaultValue:=False)>
        Protected m_TableOrder As Integer

        ''' <summary>
        '''     The SupplyId data field.
        ''' </summary>
        <DataField("supplies_id")>
        <DataMember(Name:="SupplyId", EmitDefaultValue:=False)>
        Protected m_SupplyId As Integer

#End Region

#Region "Fields DataMembers"

        ''' <summary>
        ''' The ActionTypeId data field.
        ''' </summary>
        Property ActionTypeId As ActionType Implements IPortalConfigurationObject.ActionTypeId
            Set(value As ActionType)
                ' The backing field has a DataMember but no DataField, so the action type travels
                ' in the data contract without a column of its own.
                SetFieldValue(m_ActionTypeId, value, "ActionTypeId", True)
            End Set
            Get
                Return m_ActionTypeId
            End Get
        End Property

        ''' <summary>
        ''' The Active data field.
        ''' </summary>
        Property Active As Boolean
            Set(value As Boolean)
                ' With EmitDefaultValue False, an inactive item omits Active from the contract and
                ' reads back as False, the same value.
                SetFieldValue(m_Active, value, "Active", True)
            End Set
            Get
                Return m_Active
            End Get
        End Property

        ''' <summary>
        ''' The CompanyId data field.
        ''' </summary>
        Property CompanyId As Integer
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
            Get
                Return m_CompanyId
            End Get
        End Property


        ''' <summary>
        ''' The Description data field.
        ''' </summary>
        Property Description As String
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
            Get
                Return m_Description
            End Get
        End Property

        ''' <summary>
        ''' The TableOrder data field.
        ''' </summary>
        Property TableOrder As Integer
            Set(value As Integer)
                SetFieldValue(m_TableOrder, value, "TableOrder", True)
            End Set
            Get
                Return m_TableOrder
            End Get
        End Property

        ''' <summary>
        ''' The SupplyId data field.
        ''' </summary>
        Property SupplyId As Integer
            Set(value As Integer)
                ' This id maps to supplies_id, the column the DataTable attribute names as the
                ' key.
                SetFieldValue(m_SupplyId, value, "SupplyId", True)
            End Set
            Get
                Return m_SupplyId
            End Get
        End Property


#End Region


#Region " Copy Interface Implementation "


        ''' <summary>
        '''     Creates a copy of the SupplyItem.
        ''' </summary>
        ''' <returns>A new SupplyItem object.</returns>
        ''' <remarks>
        '''     This call will create a independent copy of the SupplyItem.
        ''' </remarks>
        Public Function Clone() As SupplyItem
            Dim lClone As New SupplyItem()
            ' The id is cleared after the fill, so whatever the fill copies, the clone ends with
            ' SupplyId 0.
            lClone.FillKeepDeepMemoryLocation(Me)
            ' A zero id is left out of the contract because EmitDefaultValue is False, so the copy
            ' carries no key of the original.
            lClone.SupplyId = 0
            Return (lClone)
        End Function


#End Region

#Region " Toolbox Interface Implementation "

        ''' <summary>
        '''     Returns the string.
        ''' </summary>
        ''' <returns>String.</returns>
        Public Overrides Function ToString() As String
            ' New takes precedence over changed, and an unchanged saved item gets no suffix. For
            ' example, "Forms", CompanyId 3, Id 40 and changed gives "Forms (CompanyId: 3 Id:
            ' 40)(changed)".
            Return ($"{Description} (CompanyId: {CompanyId} Id: {SupplyId}){If(MyBase.IsNew, "(new)", If(IsChanged, "(changed)", Nothing))}")
        End Function

#End Region

#Region " Serialization "


        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Sets NULL values when the property is an empty string but the empty string is not desired.</remarks>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)


            ' Empty or whitespace-only text becomes Nothing, so the Description member is omitted
            ' from the output. Whitespace-only text comes back as "" rather than as it was.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing

        End Sub

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Resets the property to an empty string to handle when the empty string is required and the NULL value is not properly handled.</remarks>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)


            ' This runs after writing and restores "" so that the live object never keeps the
            ' Nothing set for serialization.
            If m_Description Is Nothing Then m_Description = String.Empty


        End Sub


        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Resets the property to an empty string to handle when the empty string is required and the NULL value is not properly handled.</remarks>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)


            ' An omitted Description deserializes as Nothing, and field initializers do not run
            ' during deserialization. This maps it back to "".
            If m_Description Is Nothing Then m_Description = String.Empty


        End Sub


#End Region

    End Class

#End Region

End Namespace
