' Stand-in for the label printer's ActiveX type library (enums).
' Called members only; written from the callers in src.
Namespace MLMECONTROLLib


End Namespace
