' Defines the LoadDeployment reply, which holds up to four DataSets of changes (general, static
' data, type data and generic data), along with Request and Response message contracts. Two
' version numbers set on the object feed ShouldSerialize methods that gate the type-data and
' generic-data sets for a serializer that honors that naming convention. Those numbers are not
' data members, so they exist only on the side that sets them.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Utility
Imports Diamond.Common.StaticDataManager

Namespace ComposerUpdateService.LoadDeployment

    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        #Region "Declarations"

        <DataMember(Name:="Changes", EmitDefaultValue:=False)> Private m_Changes As System.Data.DataSet

        <DataMember(Name:="StaticDataChanges", EmitDefaultValue:=False)> Private m_StaticDataChanges As System.Data.DataSet

        #End Region

        #Region "Properties"

        Public Property Changes() As System.Data.DataSet
            Get
                Return Me.m_Changes
            End Get
            Set ( value As System.Data.DataSet )
                Me.m_Changes = Value
            End Set
        End Property


        Public Property StaticDataChanges() As System.Data.DataSet
            Get
                Return Me.m_StaticDataChanges
            End Get
            Set ( value As System.Data.DataSet)
                Me.m_StaticDataChanges = value
            End Set
        End Property


        ''' <summary>
        ''' These are plain auto-properties without DataMember, so they are never sent. Hidden keeps
        ''' the designer from persisting them. They start at 0, and until they are set both
        ''' ShouldSerialize checks return False.
        ''' </summary>
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Public Property MajorVersionForFeatureCheck As Int32

        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
        Public Property MinorVersionForFeatureCheck As Int32

        ''' <summary>
        ''' Like the other sets, this field has EmitDefaultValue False, so it is left out of the
        ''' message only when it is Nothing.
        ''' </summary>
        <DataMember(Name:="TypeDataChanges", EmitDefaultValue:=False)> Private m_TypeDataChanges As System.Data.DataSet

        Public Property TypeDataChanges() As System.Data.DataSet
            Get
                Return Me.m_TypeDataChanges
            End Get
            Set ( value As System.Data.DataSet)
                Me.m_TypeDataChanges = value
            End Set
        End Property
        ''' <summary>
        ''' Returns True for version 529.500 and later. For example, 529.499 gives False, 529.500
        ''' and 530.0 give True, and the unset 0.0 gives False.
        ''' </summary>
        Public Function ShouldSerializeTypeDataChanges() As Boolean
            Return (MajorVersionForFeatureCheck > 529 OrElse (MajorVersionForFeatureCheck = 529 AndAlso MinorVersionForFeatureCheck >= 500))
        End Function

        <DataMember(Name:="GenericDataChanges", EmitDefaultValue:=False)> Private m_GenericDataChanges As System.Data.DataSet
        Public Property GenericDataChanges() As System.Data.DataSet
            Get
                Return Me.m_GenericDataChanges
            End Get
            Set ( value As System.Data.DataSet)
                Me.m_GenericDataChanges = value
            End Set
        End Property
        ''' <summary>
        ''' Uses the same comparison with the threshold 530.12: 530.11 gives False, while 530.12 and
        ''' 531.0 give True.
        ''' </summary>
        Public Function ShouldSerializeGenericDataChanges() As Boolean
            Return (MajorVersionForFeatureCheck > 530) OrElse (MajorVersionForFeatureCheck = 530 AndAlso MinorVersionForFeatureCheck >= 12)
        End Function
#End Region

        #Region "Methods"

        #End Region

        #Region "Implementation"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

        #End Region

    End Class


    <MessageContract(WrapperName:="LoadDeployment.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="LoadDeployment.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
