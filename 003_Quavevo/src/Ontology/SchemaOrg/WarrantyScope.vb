' Warranty coverage as labor, parts or both, valued 0 to 2.
Namespace Ontology.SchemaOrg
Public Enum WarrantyScope
    LaborWarranty = 0
    PartsWarranty = 1
    PartsAndLaborWarranty = 2
End Enum
End Namespace
