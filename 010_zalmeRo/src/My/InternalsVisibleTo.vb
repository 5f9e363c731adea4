' The tests (tests/zalmeRo.Tests) reach the program's Friend members: modMain, My.Application, the forms' controls.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("zalmeRo.Tests")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("QCServices.Tests")>
