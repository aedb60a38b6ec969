''' <summary>
''' Defines commands that hold a delegate given to the constructor and forward calls to it. The base
''' type offers no undo or redo: CanUndo and CanRedo return False, and Undo and Redo throw unless a
''' subclass overrides them. ValidatingCommand and LookupCommand need arguments, so their
''' parameterless Execute throws and callers must use the overloaded Execute.
''' </summary>
Public MustInherit Class Command
    Public MustOverride Sub Execute()
    ''' <summary>
    ''' Callers should check this before calling Undo, because the base Undo throws.
    ''' </summary>
    Public Overridable ReadOnly Property CanUndo() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overridable ReadOnly Property CanRedo() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overridable Sub Undo()
        Throw New NotImplementedException("This command does not support undo.")
    End Sub

    Public Overridable Sub Redo()
        Throw New NotImplementedException("This command does not support redo.")
    End Sub
End Class

Public Class SimpleCommand
    Inherits Command

    Public Delegate Sub DoCommand()

    Protected m_observer As DoCommand

    Public Sub New(ByVal doCmd As DoCommand)
        m_observer = doCmd
    End Sub

    Public Overrides Sub Execute()
        m_observer.Invoke()
    End Sub

End Class

Public Class ValidatingCommand
    Inherits Command

    Public Delegate Function DoValidatingCommand(ByVal s As String) As Boolean

    Protected m_observer As DoValidatingCommand

    Public Sub New(ByVal doCmd As DoValidatingCommand)
        m_observer = doCmd
    End Sub

    Public Overrides Sub Execute()
        Throw New NotImplementedException("This command does not support Execute().")
    End Sub

    ''' <summary>
    ''' Returns exactly what the delegate returns, and TextBoxValidatingAdapter treats False as
    ''' rejecting the text.
    ''' </summary>
    Public Overridable Overloads Function Execute(ByVal s As String) As Boolean
        Return m_observer.Invoke(s)
    End Function
End Class

Public Class LookupCommand
    Inherits Command

    Public Delegate Sub DoLookupCommand(ByVal firstname As String, _
            ByVal lastname As String)

    Protected m_observer As DoLookupCommand

    Public Sub New(ByVal doCmd As DoLookupCommand)
        m_observer = doCmd
    End Sub

    Public Overrides Sub Execute()
        Throw New NotImplementedException("This command does not support Execute().")
    End Sub

    ''' <summary>
    ''' Both names reach the delegate unchanged, because no trimming or empty check happens here.
    ''' </summary>
    Public Overridable Overloads Sub Execute(ByVal firstname As String, _
         ByVal lastname As String)
        m_observer.Invoke(firstname, lastname)
    End Sub
End Class
