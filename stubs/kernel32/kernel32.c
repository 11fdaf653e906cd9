/* Stand-in for the one Windows kernel32 call the program reaches: GetProfileStringA, read by
   modCusFunctions.GetDefaultPrinter. There is no win.ini here, so it answers as Windows does
   for a missing entry: the default string is copied into the buffer and its length returned. */
#include <string.h>

unsigned int GetProfileStringA(const char *app, const char *key, const char *def, char *buf, unsigned int size)
{
    size_t n;
    if (buf == 0 || size == 0) return 0;
    if (def == 0) def = "";
    n = strlen(def);
    if (n > size - 1) n = size - 1;
    memcpy(buf, def, n);
    buf[n] = 0;
    return (unsigned int)n;
}
