// The OBNORA layer (006) calls this layer's internal helpers.
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Milerel.DataServices.Business.OBNORA")]
