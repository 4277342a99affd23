' PROVISIONAL (lead's scaffolding, removed as the issues land): compile-only placeholders for classes
' that other work items write. Every member throws: nothing here is a working implementation.
