/* Stand-in for coredll.dll, the Windows Mobile device's own native library, which this machine
   lacks. It holds the one member the phaser calls, PlaySound. It makes no sound: a null name stops
   (there is nothing to stop), and a file name is "played" by one line on standard
   error naming the file and the flags. Built by src/StarTrekPhaser.vbproj into libcoredll.so, which
   Mono loads for "coredll.dll". */
#include <stdint.h>
#include <stdio.h>

/* pszSound is the device's wide string: UTF-16, passed by the Declare as LPWStr. Characters past
   ASCII are written as '?'. Returns nonzero where the file could be opened, zero where not. */
int32_t PlaySound(const uint16_t *pszSound, void *hMod, int32_t fdwSound)
{
    char name[1024];
    size_t i;
    FILE *file;

    (void)hMod;
    if (pszSound == NULL) {
        fprintf(stderr, "PlaySound: stop\n");
        return 1;
    }
    for (i = 0; pszSound[i] != 0 && i < sizeof name - 1; i++)
        name[i] = pszSound[i] < 128 ? (char)pszSound[i] : '?';
    name[i] = '\0';
    fprintf(stderr, "PlaySound: %s flags 0x%X\n", name, (unsigned)fdwSound);
    file = fopen(name, "rb");
    if (file == NULL)
        return 0;
    fclose(file);
    return 1;
}
