Public Class AssemblyInfo
  Dim myType As Type = GetType(frmMain)

  Public ReadOnly Property AsmName() As String
    Get
      AsmName = myType.Assembly.GetName().Name.ToString
    End Get
  End Property

  Public ReadOnly Property AsmFQName() As String
    Get
      AsmFQName = myType.Assembly.GetName().FullName.ToString
    End Get
  End Property

  Public ReadOnly Property CodeBase() As String
    Get
      CodeBase = myType.Assembly.CodeBase
    End Get
  End Property

  Public ReadOnly Property Copyright() As String
    Get
      Dim CopyrightAttribute As Object
      Dim attributes As [Object]() = myType.Assembly.GetCustomAttributes(GetType([System].Reflection.AssemblyCopyrightAttribute), False)
      CopyrightAttribute = CType(attributes(0), System.Reflection.AssemblyCopyrightAttribute)
      Copyright = CType(CopyrightAttribute, System.Reflection.AssemblyCopyrightAttribute).Copyright
    End Get
  End Property

  Public ReadOnly Property Company() As String
    Get
      Dim CompanyAttribute As Object
      Dim attributes As [Object]() = myType.Assembly.GetCustomAttributes(GetType([System].Reflection.AssemblyCompanyAttribute), False)
      CompanyAttribute = CType(attributes(0), System.Reflection.AssemblyCompanyAttribute)
      Company = CType(CompanyAttribute, System.Reflection.AssemblyCompanyAttribute).Company
    End Get
  End Property

  Public ReadOnly Property Description() As String
    Get
      Dim DescriptionAttribute As Object
      Dim attributes As [Object]() = myType.Assembly.GetCustomAttributes(GetType([System].Reflection.AssemblyDescriptionAttribute), False)
      DescriptionAttribute = CType(attributes(0), System.Reflection.AssemblyDescriptionAttribute)
      Description = CType(DescriptionAttribute, System.Reflection.AssemblyDescriptionAttribute).Description
    End Get
  End Property

  Public ReadOnly Property Product() As String
    Get
      Dim ProductAttribute As Object
      Dim attributes As [Object]() = myType.Assembly.GetCustomAttributes(GetType([System].Reflection.AssemblyProductAttribute), False)
      ProductAttribute = CType(attributes(0), System.Reflection.AssemblyProductAttribute)
      Product = CType(ProductAttribute, System.Reflection.AssemblyProductAttribute).Product
    End Get
  End Property

  Public ReadOnly Property Title() As String
    Get
      Dim titleAttribute As Object
      titleAttribute = DirectCast(myType.Assembly.GetCustomAttributes(GetType(System.Reflection.AssemblyTitleAttribute), False)(0), System.Reflection.AssemblyTitleAttribute)
      Title = CType(titleAttribute, System.Reflection.AssemblyTitleAttribute).Title
    End Get
  End Property

  Public ReadOnly Property Version() As String
    Get
      Version = myType.Assembly.GetName().Version.ToString
    End Get
  End Property

End Class
