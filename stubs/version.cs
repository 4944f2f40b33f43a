// Stand-in, not part of the program: an empty PE file that carries the player's file version. run.sh
// binds it over the player stand-in's executable, since Mono reads version information only from a
// PE file.
[assembly: System.Reflection.AssemblyFileVersion("5.66.1.0")]
