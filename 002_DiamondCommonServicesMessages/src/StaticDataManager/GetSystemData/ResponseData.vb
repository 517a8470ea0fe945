' Returns system data either as a DataSet under StaticData or as a typed SystemData object, each
' held in a field behind a plain property. EmitDefaultValue False on both means a member left as
' Nothing is not written and reads back as Nothing. Callers cannot rely on either member being
' present.
Imports System.Runtime.Serialization
Imports System.Data

Namespace StaticDataManager.GetSystemData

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
        ''' No copy is made on get or set; the response and the caller share one DataSet instance.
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
        ''' <summary>Data member that contains the SystemData</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="SystemData", EmitDefaultValue:=False)> Protected m_SystemData As Diamond.Common.StaticDataManager.SystemData


        ''' <summary>
        ''' Protected rather than Private, so derived classes may read or write the field directly.
        ''' </summary>
        Public Property SystemData() As Diamond.Common.StaticDataManager.SystemData
            Get
                Return m_SystemData
            End Get
            Set(ByVal value As Diamond.Common.StaticDataManager.SystemData)
                m_SystemData = value
            End Set
        End Property

    End Class

End Namespace
