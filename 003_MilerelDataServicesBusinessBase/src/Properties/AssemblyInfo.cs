// The business layers above this one (005, 006) call its internal helpers.
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Milerel.DataServices.Business")]
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Milerel.DataServices.Business.OBNORA")]
