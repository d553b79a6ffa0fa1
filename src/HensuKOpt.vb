' Holds one process-wide integer option that any code in the project can read or set.
Option Strict Off
Option Explicit On
Module HensuKOpt
	Public SlitFuyuOpt As Integer
End Module
