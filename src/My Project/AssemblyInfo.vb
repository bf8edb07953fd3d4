Imports System.Runtime.CompilerServices

' The tests (tests/) open the screens and fill their controls as a user would.
<Assembly: InternalsVisibleTo("BrimeLia.Tests")>
