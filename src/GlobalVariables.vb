' Shared process-wide state read without an instance: a user id and names, company details, the
' current user control, lookup caches and a fixed start date.
Imports System.Windows.Forms

Public Class GlobalVariables

    Public Shared UserId As Double
    Public Shared UserFullName, UserOfficeName, CompanyName, CompanyAddressLine1, CompanyAddressLine2, CompanyCity, CompanyZip, CompanyTelephone, CompanyEmail As String

    Public Shared UsrCtrl As UserControl

    'caching offices
    Public Shared OfficesCache As Array 'or dictionary
    Public Shared StatusTypesCache As Array
    Public Shared CountriesCache As Array

    Public Shared StartDate As Date = DateValue("01/07/2019")
End Class
