' Reads, inserts, updates and deactivates company records through stored procedures, using
' SqlHelper with the connection string from ConnectionSettings. Both GetCompany overloads run a
' select procedure, copy each row into a CompanyInfo with defaults for database nulls, and return
' a typed array. Save chooses insert or update from CompanyID. Save and Delete both turn the
' ChangeStamp text into UTF-8 bytes before sending it. The class keeps no state, so calls need no
' particular order.
Imports System.Data
Imports System.Data.SqlClient
Imports Tracker.Info
''' <summary>
''' The class has no fields, so an instance carries nothing from one call to the next.
''' </summary>
<Serializable()> _
Public Class CompanyDB

#Region " Get (Select) Methods "

  ''' <summary>
  ''' Returns every row that Company_Sel yields, in the order returned; an empty result gives a
  ''' zero-length array, not Nothing.
  ''' </summary>
  Public Function GetCompany() As CompanyInfo()
    ' The reader is opened before the Try, so the Finally only closes a reader that was actually
    ' obtained.
    Dim dr As SqlDataReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "Company_Sel")
    Dim companies As New ArrayList
    Dim company As CompanyInfo
    Try

    Do While dr.Read()
      company = New CompanyInfo()

      company.CompanyID = CInt(IIf(IsDBNull(dr("CompanyID")), "", dr("CompanyID")))
      company.CompanyName = CStr(IIf(IsDBNull(dr("CompanyName")), "", dr("CompanyName")))
      ' Text columns that are DBNull become "". IIf evaluates both branches, so the column is read
      ' in either case.
      company.Address = CStr(IIf(IsDBNull(dr("Address")), "", dr("Address")))
      company.City = CStr(IIf(IsDBNull(dr("City")), "", dr("City")))
      company.State = CStr(IIf(IsDBNull(dr("State")), "", dr("State")))
      company.ZipCode = CStr(IIf(IsDBNull(dr("ZipCode")), "", dr("ZipCode")))
      company.BillToAddress = CStr(IIf(IsDBNull(dr("BillToAddress")), "", dr("BillToAddress")))
      company.BillToCity = CStr(IIf(IsDBNull(dr("BillToCity")), "", dr("BillToCity")))
      company.BillToState = CStr(IIf(IsDBNull(dr("BillToState")), "", dr("BillToState")))
      company.BillToZipCode = CStr(IIf(IsDBNull(dr("BillToZipCode")), "", dr("BillToZipCode")))
      ' A null DateAdded becomes Date.MinValue and a null AddedBy becomes 0, so callers can test
      ' for these values instead of Nothing.
      company.DateAdded = CDate(IIf(IsDBNull(dr("DateAdded")), Date.MinValue, dr("DateAdded")))
      company.AddedBy = CInt(IIf(IsDBNull(dr("AddedBy")), 0, dr("AddedBy")))
      ' ChangeStamp is stored unconverted as whatever object the reader returns; Save later turns
      ' it into text with Convert.ToString.
      company.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))

      companies.Add(company)

    Loop
    Finally
    ' Closing in Finally releases the reader even when a conversion throws partway through the
    ' loop.
    dr.Close()
    End Try
    ' ToArray with GetType(CompanyInfo) builds a typed array, which CType then casts to
    ' CompanyInfo().
    Return CType(companies.ToArray(GetType(CompanyInfo)), CompanyInfo())

  End Function

  ''' <summary>
  ''' companyID is untyped, so any value is passed as Object; this SqlHelper overload assigns the
  ''' listed values to the parameters of Company_Sel_ByID in order. The row mapping repeats the
  ''' parameterless overload, so any column change must be made in both.
  ''' </summary>
  Public Function GetCompany(ByVal companyID) As CompanyInfo()
    Dim dr As SqlDataReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Company_Sel_ByID", companyID)
    Dim companies As New ArrayList
    Dim company As CompanyInfo
    Try

    Do While dr.Read()
      company = New CompanyInfo()

      company.CompanyID = CInt(IIf(IsDBNull(dr("CompanyID")), "", dr("CompanyID")))
      company.CompanyName = CStr(IIf(IsDBNull(dr("CompanyName")), "", dr("CompanyName")))
      company.Address = CStr(IIf(IsDBNull(dr("Address")), "", dr("Address")))
      company.City = CStr(IIf(IsDBNull(dr("City")), "", dr("City")))
      company.State = CStr(IIf(IsDBNull(dr("State")), "", dr("State")))
      company.ZipCode = CStr(IIf(IsDBNull(dr("ZipCode")), "", dr("ZipCode")))
      company.BillToAddress = CStr(IIf(IsDBNull(dr("BillToAddress")), "", dr("BillToAddress")))
      company.BillToCity = CStr(IIf(IsDBNull(dr("BillToCity")), "", dr("BillToCity")))
      company.BillToState = CStr(IIf(IsDBNull(dr("BillToState")), "", dr("BillToState")))
      company.BillToZipCode = CStr(IIf(IsDBNull(dr("BillToZipCode")), "", dr("BillToZipCode")))
      company.DateAdded = CDate(IIf(IsDBNull(dr("DateAdded")), Date.MinValue, dr("DateAdded")))
      company.AddedBy = CInt(IIf(IsDBNull(dr("AddedBy")), 0, dr("AddedBy")))
      company.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
      companies.Add(company)

    Loop
    Finally
    dr.Close()
    End Try
    Return CType(companies.ToArray(GetType(CompanyInfo)), CompanyInfo())

  End Function

#End Region

#Region "Save Methods"

  Public Function Save(ByVal company As CompanyInfo) As Boolean

    ' A CompanyID of 0 marks a company not yet stored, so it is inserted; any other value updates
    ' that row.
    If company.CompanyID = 0 Then

      ' The insert sends ten parameters and leaves out @CompanyID and @ChangeStamp, which only the
      ' update uses.
      Dim insParams(9) As SqlParameter
      insParams(0) = New SqlParameter("@CompanyName", company.CompanyName)
      insParams(1) = New SqlParameter("@Address", company.Address)
      insParams(2) = New SqlParameter("@City", company.City)
      insParams(3) = New SqlParameter("@State", company.State)
      insParams(4) = New SqlParameter("@ZipCode", company.ZipCode)
      insParams(5) = New SqlParameter("@BillToAddress", company.BillToAddress)
      insParams(6) = New SqlParameter("@BillToCity", company.BillToCity)
      insParams(7) = New SqlParameter("@BillToState", company.BillToState)
      insParams(8) = New SqlParameter("@BillToZipCode", company.BillToZipCode)
      insParams(9) = New SqlParameter("@AddedBy", company.AddedBy)
      ' The parameter array is cached under the connection string and procedure name, then the
      ' same array is executed.
      SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "Company_Ins", insParams)
      SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "Company_Ins", insParams)
    Else

      Dim updParams(11) As SqlParameter
      updParams(0) = New SqlParameter("@CompanyID", company.CompanyID)
      updParams(1) = New SqlParameter("@CompanyName", company.CompanyName)
      updParams(2) = New SqlParameter("@Address", company.Address)
      updParams(3) = New SqlParameter("@City", company.City)
      updParams(4) = New SqlParameter("@State", company.State)
      updParams(5) = New SqlParameter("@ZipCode", company.ZipCode)
      updParams(6) = New SqlParameter("@BillToAddress", company.BillToAddress)
      updParams(7) = New SqlParameter("@BillToCity", company.BillToCity)
      updParams(8) = New SqlParameter("@BillToState", company.BillToState)
      updParams(9) = New SqlParameter("@BillToZipCode", company.BillToZipCode)
      updParams(10) = New SqlParameter("@AddedBy", company.AddedBy)

      ' The stamp goes to Company_Upd as UTF-8 bytes. Delete encodes its stamp the same way, so
      ' the two encodings must stay in step.
      Dim encoder As New System.Text.UTF8Encoding
      Dim b() As Byte = encoder.GetBytes(Convert.ToString(company.ChangeStamp))
      updParams(11) = New SqlParameter("@ChangeStamp", b)
      SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "Company_Upd", updParams)
      SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "Company_Upd", updParams)
    End If

    ' True is returned whenever nothing throws, so failures reach the caller as exceptions rather
    ' than as False.
    Return True
  End Function

#End Region

#Region "Delete Methods"
  Public Function Delete(ByVal companyID As Integer, ByVal changeStamp As String) As Boolean
    'Note: This does not really delete the company record.
    'It marks the record as inactive which is not displayed.

    Dim encoder As New System.Text.UTF8Encoding
    ' A Nothing changeStamp makes GetBytes throw before the database is called.
    Dim b() As Byte = encoder.GetBytes(changeStamp)
    ' companyID and the stamp bytes are passed by position, so their order must match the
    ' parameters of company_Del.
    SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, "company_Del", companyID, b)
    Return True
  End Function

#End Region

End Class
