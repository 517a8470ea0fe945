' Declares the ISystemDataManager web service binding, with the same four web methods as the
' submit contract plus TestFunction1 returning a String; ValidateHashes takes its DataSet ByRef,
' so implementations may swap it.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Web.Services


Namespace Global.Diamond.Common.StaticDataManager.Interfaces
    <WebServiceBinding(Name:="ISystemDataManager", Namespace:="http://www.vendor.example/diamond/SystemDataManager")> _
    Public Interface ISystemDataManager

        <WebMethod()> Sub ValidateHashes(ByRef dataUpdates As DataSet)

        <WebMethod()> Function GetData() As DataSet

        <WebMethod()> Sub ClearDataAsRoot()

        <WebMethod()> Sub ClearData(rootClearer As Boolean)

        <WebMethod()> Function TestFunction1() As String

    End Interface
End Namespace
