/* Stand-in for the client's repair tool, which the launcher's client-files check starts (built
   under the file name that the launcher gives it): prints its arguments. */
#include <stdio.h>

int main(int argc, char **argv)
{
    printf("repair tool stand-in args:");
    for (int i = 1; i < argc; i++)
        printf(" [%s]", argv[i]);
    printf("\n");
    return 0;
}
