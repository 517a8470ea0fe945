' Returns UI configuration as a DataSet under StaticData and as a typed UIConfigData object, each
' a field exposed through a plain property. EmitDefaultValue False on both drops a Nothing member
' from the message, and the receiver sees Nothing for it. A reader has to null-check both members.
Imports System.Runtime.Serialization
Imports System.Data

Namespace StaticDataManager.GetUIConfigData

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the StaticData</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="StaticData", EmitDefaultValue:=False)> Private m_StaticData As DataSet


        ''' <summary>
        ''' Get and set pass the DataSet reference straight through; the caller and the response
        ''' share the same object.
        ''' </summary>
        Public Property StaticData() As DataSet
            Get
                Return m_StaticData
            End Get
            Set(ByVal value As DataSet)
                m_StaticData = value
            End Set
        End Property

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the UIConfigData</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="UIConfigData", EmitDefaultValue:=False)> Protected m_UIConfigData As Diamond.Common.StaticDataManager.UIConfigData


        ''' <summary>
        ''' Protected field, so a subclass may fill it directly and skip this property.
        ''' </summary>
        Public Property UIConfigData() As Diamond.Common.StaticDataManager.UIConfigData
            Get
                Return m_UIConfigData
            End Get
            Set(ByVal value As Diamond.Common.StaticDataManager.UIConfigData)
                m_UIConfigData = value
            End Set
        End Property

    End Class

End Namespace
