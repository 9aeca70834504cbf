' The program is one process with one UI thread and one database: its tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

<CollectionDefinition("Programa")>
Public Class ColeccionPrograma
End Class
