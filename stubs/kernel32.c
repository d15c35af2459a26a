/* Stand-in for kernel32's GetUserDefaultLangID, which Mono cannot load on Linux.
   Returns 0x411 (Japanese) where the user's locale (LC_ALL, else LANG) is Japanese, 0x409 otherwise. */
#include <stdlib.h>
#include <string.h>

short GetUserDefaultLangID(void)
{
    const char *locale = getenv("LC_ALL");
    if (locale == NULL || *locale == '\0')
        locale = getenv("LANG");
    return (locale != NULL && strncmp(locale, "ja", 2) == 0) ? 0x411 : 0x409;
}
