' The tests drive the program's screens through their Friend controls and the SubMain state.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Tests")>
