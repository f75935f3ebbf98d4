Imports System.Reflection
Imports System.Runtime.CompilerServices

<Assembly: AssemblyTitle("DALNOREL")>
<Assembly: AssemblyProduct("DALNOREL")>
<Assembly: AssemblyDescription("Back-office: visa services, freight, debts, receipts, payments, tax invoices and reports")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: InternalsVisibleTo("DALNOREL.Tests")>
