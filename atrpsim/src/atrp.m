function dydt = atrp(t, y, atrpc)
%ATRP  Rates of change in a normal ATRP, with the chains tracked by length.
%   DYDT = ATRP(T, Y, ATRPC) returns the column of the rates of change of Y at time T.
%
%   ATRPC holds 14 values, in this order:
%     1 N          longest chain tracked (2 x DPth)
%     2 [M]0       3 [Cu(I)]0     4 [Cu(II)]0    5 [RX]0 (= [M]0/DPth)
%     6 kact0      7 kdeact0      (activation and deactivation of the initiator RX)
%     8 ki         (addition of the initiator's radical R to monomer)
%     9 kact      10 kdeact       (activation and deactivation of the chains PnX)
%    11 kp        12 kt          13 te (end time, s)   14 tol
%
%   Y holds 8 + 2N concentrations: M, RX, R, CuI, CuII, PX(1..N) (dormant chains),
%   P(1..N) (growing radicals), then D0, D1 and D2, the moments 0, 1 and 2 of the dead
%   chains. A radical of length N does not propagate.

N = round(atrpc(1));
kact0 = atrpc(6);
kdeact0 = atrpc(7);
ki = atrpc(8);
kact = atrpc(9);
kdeact = atrpc(10);
kp = atrpc(11);
kt = atrpc(12);

y = y(:);
M = y(1);
RX = y(2);
R = y(3);
CuI = y(4);
CuII = y(5);
PX = y(6:5+N);
P = y(6+N:5+2*N);

n = (1:N)';
Ptot = sum(P);
Q = sum(PX);
l1 = sum(n .* P);
l2 = sum(n.^2 .* P);

% Growth: R adds to monomer to make P(1); P(n) grows into P(n+1).
g = zeros(N, 1);
g(1) = ki*R*M - kp*M*P(1);
g(2:N-1) = kp*M*(P(1:N-2) - P(2:N-1));
g(N) = kp*M*P(N-1);

dM = -ki*R*M - kp*M*(Ptot - P(N));
dRX = -kact0*RX*CuI + kdeact0*R*CuII;
dR = kact0*RX*CuI - kdeact0*R*CuII - ki*R*M - kt*R*(R + Ptot);
dCuI = -kact0*RX*CuI + kdeact0*R*CuII - kact*CuI*Q + kdeact*CuII*Ptot;
dPX = -kact*PX*CuI + kdeact*P*CuII;
dP = kact*PX*CuI - kdeact*P*CuII - kt*P*(R + Ptot) + g;
dD0 = kt*Ptot*(Ptot/2 + R);
dD1 = kt*l1*(Ptot + R);
dD2 = kt*(Ptot*l2 + l1^2 + R*l2);

dydt = [dM; dRX; dR; dCuI; -dCuI; dPX; dP; dD0; dD1; dD2];
end
