// The models declare an entity StoredProcedureRequest too; where this layer's code names the class
// bare, it means the SQL request.
global using StoredProcedureRequest = CALNENIX.SqlObjects.StoredProcedureRequest;
