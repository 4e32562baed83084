/*
 * Stand-in for Windows' advapi32.dll, holding only LogonUserA, which the job service's archive,
 * graveyard and maintenance engines call to run a job as its account. Mono loads it as
 * libadvapi32.so from beside the .exe (.ci/run builds it there). Sign-in is not rebuilt: a name
 * known to this machine logs on and its uid is the token (Mono's WindowsIdentity takes a uid);
 * a name unknown here fails, as a wrong account does on Windows. Domain and password are not
 * checked.
 */
#include <pwd.h>
#include <stdint.h>
#include <stddef.h>

int LogonUserA(const char *lpszUsername, const char *lpszDomain, const char *lpszPassword,
               int dwLogonType, int dwLogonProvider, intptr_t *phToken)
{
    struct passwd *account = lpszUsername ? getpwnam(lpszUsername) : NULL;
    if (account == NULL)
        return 0;
    *phToken = (intptr_t)account->pw_uid;
    return 1;
}
