' Declares the class frmWellSchematic, whose body here defines no members.
Imports DevComponents.DotNetBar

Public Class frmWellSchematic


End Class
