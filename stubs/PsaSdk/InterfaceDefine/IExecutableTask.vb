' Stand-in for the host program's SDK (see README): a task the host runs for a plug-in.
Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
    ''' <summary>
    ''' A task a plug-in hands to the host (bulk copy, confirm admin); the host runs it with Execute.
    ''' </summary>
    Public Interface IExecutableTask

        ''' <summary>Runs the task; True when it succeeded.</summary>
        Function Execute() As Boolean

        ''' <summary>What the task produced (the loaded device ...), Nothing before Execute or on failure.</summary>
        ReadOnly Property Result() As Object

    End Interface
End Namespace
