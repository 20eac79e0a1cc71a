/* Stand-in for the game executable that the launcher starts (built under the file name that the
   launcher gives it, so that the launcher's process check finds it by name): prints its process id
   and arguments, then runs until it is ended. */
#include <stdio.h>
#include <unistd.h>

int main(int argc, char **argv)
{
    printf("game stand-in pid %d args:", (int)getpid());
    for (int i = 1; i < argc; i++)
        printf(" [%s]", argv[i]);
    printf("\n");
    fflush(stdout);
    for (;;)
        pause();
}
