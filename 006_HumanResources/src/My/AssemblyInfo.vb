Imports System.Reflection

' The program's name, version and company, as My.Application.Info gives them to the About window.
' The company name is taken from the name of the program's database script (ScriptBraterixAccounting.sql).
<Assembly: AssemblyTitle("Human Resources")>
<Assembly: AssemblyDescription("Human resources and payroll")>
<Assembly: AssemblyCompany("Braterix")>
<Assembly: AssemblyProduct("Human Resources")>
<Assembly: AssemblyCopyright("Copyright © Braterix")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
