' Collection of IUserDefinedObnoraViewPelvinexNote rows with typed indexer, factories, Add and
' Remove.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexNotes
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexNote
    Function CreateNew() As IUserDefinedObnoraViewPelvinexNote
    Overloads Function AddNew() As IUserDefinedObnoraViewPelvinexNote
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexNote) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexNote)
    ''' <summary>
    ''' Fill takes PlanId then NoteId as Decimal, whereas several other plan collections here take
    ''' PlanId as Long.
    ''' </summary>
    Overloads Sub Fill(ByVal PlanId As Decimal, ByVal NoteId As Decimal)

End Interface

End Namespace
