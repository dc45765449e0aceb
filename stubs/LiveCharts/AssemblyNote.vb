' Placeholder so the project builds before its stand-in types are written.
