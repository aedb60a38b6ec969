Imports System.Data
Imports System.Globalization
Imports System.Reflection

''' <summary>
''' Holds one employee's values, set once by either constructor and only read afterwards.
''' </summary>
Public Class Employee
    Private m_FirstName As String
    Public ReadOnly Property FirstName() As String
        Get
            Return m_FirstName
        End Get
    End Property

    Private m_LastName As String
    Public ReadOnly Property LastName() As String
        Get
            Return m_LastName
        End Get
    End Property

    Private m_Email As String
    Public ReadOnly Property Email() As String
        Get
            Return m_Email
        End Get
    End Property

    Private m_CellPhone As String
    Public ReadOnly Property CellPhone() As String
        Get
            Return m_CellPhone
        End Get
    End Property

    Private m_Salary As Decimal
    Public ReadOnly Property Salary() As Decimal
        Get
            Return m_Salary
        End Get
    End Property
    Public ReadOnly Property FormattedSalary() As String
        Get
            ' Formats with the current culture's currency symbol and separators, so 1234.5 gives
            ' $1,234.50 under en-US.
            Return m_Salary.ToString("C", NumberFormatInfo.CurrentInfo)
        End Get
    End Property
    Private m_City As String
    Public ReadOnly Property City() As String
        Get
            Return m_City
        End Get
    End Property

    Private m_State As String
    Public ReadOnly Property State() As String
        Get
            Return m_State
        End Get
    End Property

    Public Sub New(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal cellphone As String, ByVal salary As Decimal, ByVal city As String, ByVal state As String)
        m_FirstName = firstname
        m_LastName = lastname
        m_Email = email
        m_CellPhone = cellphone
        m_Salary = salary
        m_City = city
        m_State = state
    End Sub 'New


    ''' <summary>
    ''' Maps a result row by column name. A missing column throws, a DBNull text column becomes an
    ''' empty string, and a DBNull Salary makes Convert.ToDecimal throw.
    ''' </summary>
    Public Sub New(ByVal datarow As DataRow)
        m_FirstName = datarow.Item("FirstName").ToString()
        m_LastName = datarow.Item("Lastname").ToString()
        m_Email = datarow.Item("EmailAddr").ToString()
        m_CellPhone = datarow.Item("CellPhone").ToString()
        m_Salary = Convert.ToDecimal(datarow.Item("Salary"))
        m_City = datarow.Item("City").ToString()
        m_State = datarow.Item("State").ToString()
    End Sub 'New
End Class
''' <summary>
''' Looks employees up through whichever GenericDataAccess subclass the application settings name.
''' </summary>
Public Class Employees
    Private data As DataAccessTier.GenericDataAccess

    Public Sub New()
        Dim connectInfo As Object() = {Settings.Default.DatabaseConnectionString}

        ' The assembly and class names are read from settings, so the provider class can change
        ' without recompiling.
        Dim classAssembly As [Assembly] = [Assembly].Load(Settings.Default.DataAccessClassAssembly)
        ' Passing connectInfo as the argument array selects the constructor that takes one String,
        ' and the class name must match in case.
        Dim dbObj As Object = classAssembly.CreateInstance(Settings.Default.DataAccessClass, False, BindingFlags.CreateInstance, Nothing, connectInfo, Nothing, Nothing)

        ' CType throws InvalidCastException if the named class does not derive from
        ' GenericDataAccess.
        data = CType(dbObj, DataAccessTier.GenericDataAccess)
    End Sub 'New


    Public Function Lookup(ByVal firstname As String, ByVal lastname As String) As Employee
        ' Each single quote is doubled so a name stays inside its SQL literal, so O'Neil becomes
        ' O''Neil.
        Dim sql As String = String.Format("Select * From Employees Where FirstName='{0}' And LastName='{1}';", firstname.Replace("'", "''"), lastname.Replace("'", "''"))

        Dim ds As DataSet = data.SelectQuery(sql)

        ' Fill names the first result table "Table". When no row matches, Nothing is returned, and
        ' when several match, only the first row is used.
        If ds.Tables("Table").Rows.Count < 1 Then
            Return Nothing
        Else
            Dim emp As New Employee(ds.Tables("Table").Rows(0))
            Return emp
        End If
    End Function 'Lookup
End Class
