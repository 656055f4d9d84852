'Miembros que rellenan otras incidencias abiertas (se borran al escribirlos).
Module Pendientes

End Module
