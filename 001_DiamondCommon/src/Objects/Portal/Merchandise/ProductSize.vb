Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Configuration
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Portal.Merchandise

#Region " ProductSize Class "


    ''' <summary>
    '''     A ProductSize object.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/Portal/Merchandise/"),
     DataTable("Connection_Diamond", "MerchandiseProductSize", "merchandiseproductsize_id", "merchandiseproductsize_id"),
     DataFieldMissing("added_date"),
     Serializable,
     CLSCompliant(True)>
    Public Class ProductSize
        Inherits InsTableObject
        Implements IPortalConfigurationObject


#Region " Constructors "


        ''' <summary>
        '''     Initializes a new instance of the ProductSize.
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
        '''     The Description data field.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        '''     The ProductSizeId data field.
        ''' </summary>
        <DataField("merchandiseproductsize_id")>
        <DataMember(Name:="ProductSizeId", EmitDefaultValue:=False)>
        Protected m_ProductSizeId As Integer

        ''' <summary>
        '''     The ProductId data field.
        ''' </summary>
        <DataField("merchandiseproduct_id")>
        <DataMember(Name:="ProductId", EmitDefaultValue:=False)>
        Protected m_ProductId As Integer

        ''' <summary>
        '''     The TableOrder data field.
        ''' </summary>
        <DataField("tableorder")>
        <DataMember(Name:="TableOrder", EmitDefaultValue:=False)>
        Protected m_TableOrder As Integer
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
        ''' The ProductSizeId data field.
        ''' </summary>
        Property ProductSizeId As Integer
            Set(value As Integer)
                ' This id maps to merchandiseproductsize_id, the column the DataTable attribute
                ' names as the key.
                SetFieldValue(m_ProductSizeId, value, "ProductSizeId", True)
            End Set
            Get
                Return m_ProductSizeId
            End Get
        End Property

        ''' <summary>
        ''' The ProductId data field.
        ''' </summary>
        Property ProductId As Integer
            Set(value As Integer)
                SetFieldValue(m_ProductId, value, "ProductId", True)
            End Set
            Get
                Return m_ProductId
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


#End Region


#Region " Copy Interface Implementation "


        ''' <summary>
        '''     Creates a copy of the ProductSize.
        ''' </summary>
        ''' <returns>A new ProductSize object.</returns>
        ''' <remarks>
        '''     This call will create a independent copy of the ProductSize.
        ''' </remarks>
        Public Function Clone() As ProductSize
            Dim lClone As New ProductSize()
            ' The id is cleared after the fill, so whatever the fill copies, the clone ends with
            ' ProductSizeId 0.
            lClone.FillKeepDeepMemoryLocation(Me)
            ' A zero id is left out of the contract because EmitDefaultValue is False, so the copy
            ' carries no key of the original.
            lClone.ProductSizeId = 0
            Return (lClone)
        End Function


#End Region

#Region " Toolbox Interface Implementation "

        ''' <summary>
        '''     Returns the string.
        ''' </summary>
        ''' <returns>String.</returns>
        Public Overrides Function ToString() As String
            ' New takes precedence over changed, and an unchanged saved object gets no suffix. For
            ' example, "Large", ProductId 7, Id 12 and new gives "Large (ProductId: 7 Id:
            ' 12)(new)".
            Return ($"{Description} (ProductId: {ProductId} Id: {ProductSizeId}){If(MyBase.IsNew, "(new)", If(IsChanged, "(changed)", Nothing))}")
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


            ' Empty or whitespace-only text becomes Nothing, so with EmitDefaultValue False the
            ' Description member is omitted from the output. Whitespace-only text is not restored
            ' afterwards and comes back as "".
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing

        End Sub

        ''' <summary>
        '''     Conditionally handles the specified serialization event.
        ''' </summary>
        ''' <param name="context">The StreamingContext for the event.</param>
        ''' <remarks>Resets the property to an empty string to handle when the empty string is required and the NULL value is not properly handled.</remarks>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)


            ' This runs after writing and restores "" so that callers holding this object never
            ' see Nothing because it was serialized.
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
